Imports DATConSQLServer

''' <summary>
''' Búsqueda de pacientes (F1 y botón buscar de la cita): se escribe parte del nombre o del id, Buscar lista los
''' pacientes que lo contienen y Aceptar (o doble click) devuelve la fila elegida en FilaADevolver (idPaciente,
''' Paciente). Cerrar la deja en Nothing.
''' </summary>
Public Class frmBuscarPacienteWeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing unless Aceptar or a double-click sets it, so callers test it for Nothing to
    ''' tell whether a patient was chosen; when set it is a row of the grid's view with idPaciente
    ''' and Paciente.
    ''' </summary>
    Public FilaADevolver As DataRowView
    Friend WithEvents txtBuscar As New TextBox
    Friend WithEvents btnBuscar As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAceptar As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCerrar As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GridPacientes As New DataGridView

    Public Sub New()
        Me.Text = "Buscar paciente"
        Me.ClientSize = New Size(560, 400)
        ' KeyPreview lets the form's KeyDown handler see Escape before the focused control does.
        Me.KeyPreview = True
        txtBuscar.SetBounds(10, 12, 330, 22)
        btnBuscar.SetBounds(350, 10, 90, 25) : btnBuscar.Text = "Buscar"
        GridPacientes.SetBounds(10, 45, 540, 305)
        GridPacientes.ReadOnly = True
        ' Without the blank new-row line, CurrentRow is either Nothing or a bound row, so the cast
        ' in btnAceptar_Click gets a DataRowView.
        GridPacientes.AllowUserToAddRows = False
        GridPacientes.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        GridPacientes.MultiSelect = False
        GridPacientes.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        btnAceptar.SetBounds(360, 360, 90, 28) : btnAceptar.Text = "Aceptar"
        btnCerrar.SetBounds(460, 360, 90, 28) : btnCerrar.Text = "Cerrar"
        ' Enter in the text box runs the search instead of accepting a row.
        Me.AcceptButton = btnBuscar
        txtBuscar.Name = "txtBuscar"
        btnBuscar.Name = "btnBuscar"
        btnAceptar.Name = "btnAceptar"
        btnCerrar.Name = "btnCerrar"
        GridPacientes.Name = "GridPacientes"
        Me.Controls.AddRange(New Control() {txtBuscar, btnBuscar, GridPacientes, btnAceptar, btnCerrar})
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Dim conexion As New ConexionSQLSERVER
            ' The trimmed text is wrapped in % so LIKE finds it anywhere: "gar" becomes "%gar%",
            ' and an empty box becomes "%%", which lists every patient.
            conexion.AgregarParametro("texto", "%" & txtBuscar.Text.Trim & "%")
            ' The displayed name and the filtered name use the same expression, so what matches is
            ' what is shown; ISNULL keeps one missing part from turning the whole name into NULL,
            ' and the id is also matched as text.
            GridPacientes.DataSource = conexion.CargarDataTable("SELECT idPaciente, ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') AS Paciente " & _
                        " FROM Paciente WHERE ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') LIKE @texto " & _
                        " OR CAST(idPaciente AS nvarchar(20)) LIKE @texto ORDER BY Apellido1, Apellido2, Nombre", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).DefaultView
            ' Column 0 is idPaciente; it is hidden but stays in the row handed back to the caller.
            GridPacientes.Columns(0).Visible = False
        Catch ex As Exception
            ' On error the grid keeps whatever it showed before.
            MessageBox.Show(ex.Message, "btnBuscar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the grid runs the same code as the Aceptar button.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click, GridPacientes.DoubleClick
        If GridPacientes.CurrentRow Is Nothing Then
            MessageBox.Show("No ha seleccionado ningún paciente", "Buscar paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The grid is bound to a DataView, so the bound item of a row is a DataRowView.
        FilaADevolver = CType(GridPacientes.CurrentRow.DataBoundItem, DataRowView)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' FilaADevolver is not set here, so the caller receives Nothing.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmBuscarPacienteWeb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form the same way Cerrar does.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
