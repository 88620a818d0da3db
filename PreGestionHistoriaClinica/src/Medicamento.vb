''' <summary>
''' Nuevo medicamento (menú "Nuevo" del botón de búsqueda de medicamentos del tratamiento): nombre, descripción,
''' unidades del envase y código del fármaco, en la tabla Medicamento.
''' </summary>
Public Class Medicamento
    Inherits DialogoAlta

    Private tablaRel As String
    Public txtNombre As TextBox
    Public txtDescripcion As TextBox
    Public txtUnidades As TextBox
    Public txtCFarmaco As TextBox

    Public Sub New(ByVal ptablaRel As String)
        tablaRel = ptablaRel
        Text = "Nuevo medicamento"
        txtNombre = Casilla("Nombre", New TextBox With {.Name = "txtNombre", .MaxLength = 150})
        txtDescripcion = Casilla("Descripción", New TextBox With {.Name = "txtDescripcion", .MaxLength = 255})
        txtUnidades = Casilla("Unidades", New TextBox With {.Name = "txtUnidades"})
        txtCFarmaco = Casilla("Código fármaco", New TextBox With {.Name = "txtCFarmaco", .MaxLength = 50})
        Botones()
    End Sub

    Protected Overrides Function Validar() As Boolean
        If txtNombre.Text.Trim = "" Then
            MessageBox.Show("Falta el nombre del medicamento", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Units are optional. When they are filled in, they must pass IsNumeric, so "12" is
        ' accepted and "doce" keeps the dialog open.
        If txtUnidades.Text.Trim <> "" AndAlso Not IsNumeric(txtUnidades.Text) Then
            MessageBox.Show("Las unidades deben ser un número", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub Grabar()
        ' The new id is the highest idMedicamento plus one, or 1 when the table is empty. It is
        ' read just before the insert.
        idNuevo = SiguienteId("Medicamento")
        Conexion.AgregarParametro("id", idNuevo)
        ' Name, description and code are trimmed, so leading and trailing spaces are not stored.
        ' Validar trims the name too, so a name made only of spaces never reaches this point.
        Conexion.AgregarParametro("Nombre", txtNombre.Text.Trim)
        Conexion.AgregarParametro("Descripcion", txtDescripcion.Text.Trim)
        ' Blank units are stored as NULL. Otherwise CDbl converts the same text that IsNumeric
        ' accepted, so "20" is stored as 20.0. CObj lets both branches share the Object type.
        Conexion.AgregarParametro("Unidades", If(txtUnidades.Text.Trim = "", DBNull.Value, CObj(CDbl(txtUnidades.Text))))
        Conexion.AgregarParametro("CFarmaco", txtCFarmaco.Text.Trim)
        Conexion.EjecutarSQL("INSERT INTO Medicamento (idMedicamento, Nombre, Descripcion, Unidades, CFarmaco) VALUES (@id, @Nombre, @Descripcion, @Unidades, @CFarmaco)",
                             DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
    End Sub
End Class
