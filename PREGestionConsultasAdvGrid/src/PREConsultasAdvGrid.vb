' Consultas de un formulario de tabla (fila de Consulta; su procedimiento es <NombreForm>_<NombreConsulta>):
' el usuario elige una, que pasa a ser su predefinida para el formulario y se carga en el grid de la tabla,
' o define una nueva con uno de los procedimientos <NombreForm>_... que existen. idConsultaTMP: la elegida,
' -1 si se cancela.
Imports DATConSQLServer

''' <summary>
''' Holds the caller's grid control and, on Aceptar, replaces its data with the result of the chosen
''' query's procedure, so the caller sees the new rows without reloading anything itself.
''' </summary>
Public Class PREConsultasAdvGrid
    ''' <summary>
    ''' This one connection serves every query in the form; each call adds its own parameters right
    ''' before it runs.
    ''' </summary>
    Private Conexion As New ConexionSQLSERVER
    Private NombreForm As String
    Private idUsuario As Integer
    Private GC As DevExpress.XtraGrid.GridControl
    Private idConsultaActual As Integer
    ''' <summary>
    ''' Stays -1 unless Aceptar loads a query, so the caller can tell a cancel from a choice.
    ''' </summary>
    Private _idConsultaTMP As Integer = -1

    Public Property idConsultaTMP() As Integer
        Get
            Return _idConsultaTMP
        End Get
        Set(ByVal value As Integer)
            _idConsultaTMP = value
        End Set
    End Property

    Public Sub New(ByVal pNombreForm As String, ByVal pEsFicha As Boolean, ByVal pidUsuario As Integer, ByVal pTablaTemporal As String, ByVal pGC As DevExpress.XtraGrid.GridControl, ByVal pidConsulta As Integer)
        InitializeComponent()
        NombreForm = pNombreForm
        idUsuario = pidUsuario
        GC = pGC
        ' Marks which row CargarConsultas selects; btnNueva replaces it with the new id so the new
        ' query is selected after reloading.
        idConsultaActual = pidConsulta
    End Sub

    Private Sub PREConsultasAdvGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Consultas - " & NombreForm
        CargarConsultas()
        Try
            Conexion.AgregarParametro("Prefijo", NombreForm & "_%")
            ' Only stored procedures whose names start with the form's name and an underscore are
            ' offered as the base for a new query.
            For Each fila As DataRow In Conexion.CargarDataTable("SELECT name FROM sysobjects WHERE xtype='P' AND name LIKE @Prefijo ORDER BY name", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows
                ' Drops the prefix and its underscore: for NombreForm "Clientes" (8 characters),
                ' "Clientes_Activos" becomes Substring(9) = "Activos".
                cmbProcedimientos.Items.Add(fila("name").ToString.Substring(NombreForm.Length + 1))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Procedimientos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarConsultas()
        Try
            Conexion.AgregarParametro("idUsuario", idUsuario)
            Conexion.AgregarParametro("NombreForm", NombreForm)
            dgvConsultas.DataSource = Conexion.CargarDataTable("SELECT idConsulta, NombreConsulta, Predefinida, TipoConsulta FROM Consulta WHERE idUsuario=@idUsuario AND NombreForm=@NombreForm ORDER BY NombreConsulta", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            For Each fila As DataGridViewRow In dgvConsultas.Rows
                ' If no row carries idConsultaActual, the grid keeps its default current cell.
                If CInt(fila.Cells("idConsulta").Value) = idConsultaActual Then dgvConsultas.CurrentCell = fila.Cells("NombreConsulta")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Consultas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Try
            If cmbProcedimientos.Text = "" Then Exit Sub
            ' The next id is the table's maximum plus one: with a maximum of 7 it is 8, and with
            ' an empty table ISNULL gives 0 + 1 = 1.
            idConsultaActual = CInt(Conexion.CargarDataTable("SELECT ISNULL(MAX(idConsulta), 0) + 1 FROM Consulta", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0))
            Conexion.AgregarParametro("idConsulta", idConsultaActual)
            Conexion.AgregarParametro("idUsuario", idUsuario)
            Conexion.AgregarParametro("NombreForm", NombreForm)
            Conexion.AgregarParametro("NombreConsulta", cmbProcedimientos.Text)
            ' NombreConsulta stores only the procedure's suffix, which btnAceptar joins back to
            ' the form name to run it.
            Conexion.EjecutarSQL("INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (@idConsulta, @idUsuario, @NombreForm, @NombreConsulta, 0)", ConexionSQLSERVER.tipoAcceso.D)
            CargarConsultas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Nueva Consulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' With no row selected nothing happens and the form stays open.
            If dgvConsultas.CurrentRow Is Nothing Then Exit Sub
            Dim idElegida As Integer = CInt(dgvConsultas.CurrentRow.Cells("idConsulta").Value)
            ' La elegida queda predefinida: es la que abren el menú y RefrescarGrid.
            Conexion.AgregarParametro("idConsulta", idElegida)
            Conexion.AgregarParametro("idUsuario", idUsuario)
            Conexion.AgregarParametro("NombreForm", NombreForm)
            ' A single UPDATE sets the chosen row to 1 and all the user's other queries for this
            ' form to 0, leaving one predefined query.
            Conexion.EjecutarSQL("UPDATE Consulta SET Predefinida = CASE WHEN idConsulta=@idConsulta THEN 1 ELSE 0 END WHERE idUsuario=@idUsuario AND NombreForm=@NombreForm", ConexionSQLSERVER.tipoAcceso.D)
            ' Doubling any "]" keeps the name inside one bracketed identifier, e.g.
            ' "Clientes_Activos" runs EXEC [Clientes_Activos].
            GC.DataSource = Conexion.CargarDataTable("EXEC [" & Replace(NombreForm & "_" & dgvConsultas.CurrentRow.Cells("NombreConsulta").Value.ToString, "]", "]]") & "]", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            ' The columns are rebuilt because each procedure can return a different set of fields.
            GC.MainView.PopulateColumns()
            ' Set only after the data loads; an exception skips it and Close, so the form stays
            ' open with idConsultaTMP unchanged.
            idConsultaTMP = idElegida
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Aceptar Consulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
