Imports DATConSQLServer

''' <summary>
''' Imprimir las citas del día de un profesional: los informes configurados para la agenda (CfgInforme del
''' idCfgCampo de la pantalla) en la lista; Imprimir pasa al informe elegido las citas con paciente del día
''' (su procedimiento SQLValido con el personal y la fecha) y lo abre en el visor dentro de la ventana principal.
''' </summary>
Public Class frmImprimirCitas
    Inherits System.Windows.Forms.Form

    Private frmPadre As Form
    Private idCfgCampo As Integer
    Private Fecha As String
    Private idPersonal As Integer
    ''' <summary>
    ''' Stays Nothing until Imprimir reaches the viewer's creation. A failure before that point
    ''' leaves it unset.
    ''' </summary>
    Public frmInforme As frmReport

    Friend WithEvents lblProfesional As New Label
    Friend WithEvents lblEspecialidad As New Label
    Friend WithEvents lblFecha As New Label
    Friend WithEvents cmbInforme As New ComboBox
    Friend WithEvents TBtnImprimir As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnCerrar As New ComponentFactory.Krypton.Toolkit.KryptonButton

    Public Sub New(ByVal pMdiParent As Form, ByVal pidCfgCampo As Integer, ByVal pFecha As String, ByVal pidPersonal As Integer, ByVal pProfesional As String, ByVal pEspecialidad As String)
        frmPadre = pMdiParent
        idCfgCampo = pidCfgCampo
        Fecha = pFecha
        idPersonal = pidPersonal
        Me.Text = "Imprimir citas"
        Me.ClientSize = New Size(420, 170)
        Me.StartPosition = FormStartPosition.CenterParent
        lblProfesional.SetBounds(10, 10, 400, 20) : lblProfesional.Text = "Profesional: " & pProfesional
        lblEspecialidad.SetBounds(10, 32, 400, 20) : lblEspecialidad.Text = "Especialidad: " & pEspecialidad
        lblFecha.SetBounds(10, 54, 400, 20) : lblFecha.Text = "Fecha: " & pFecha
        cmbInforme.SetBounds(10, 80, 400, 22)
        ' DropDownList allows no typed text, so SelectedItem is either a row of the bound table or
        ' Nothing.
        cmbInforme.DropDownStyle = ComboBoxStyle.DropDownList
        TBtnImprimir.SetBounds(220, 130, 90, 28) : TBtnImprimir.Text = "Imprimir"
        TBtnCerrar.SetBounds(320, 130, 90, 28) : TBtnCerrar.Text = "Cerrar"
        lblProfesional.Name = "lblProfesional"
        lblEspecialidad.Name = "lblEspecialidad"
        lblFecha.Name = "lblFecha"
        cmbInforme.Name = "cmbInforme"
        TBtnImprimir.Name = "TBtnImprimir"
        TBtnCerrar.Name = "TBtnCerrar"
        Me.Controls.AddRange(New Control() {lblProfesional, lblEspecialidad, lblFecha, cmbInforme, TBtnImprimir, TBtnCerrar})
    End Sub

    Private Sub frmImprimirCitas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim conexion As New ConexionSQLSERVER
            conexion.AgregarParametro("idCfgCampo", idCfgCampo)
            ' Set before DataSource so the list binds showing NombreExterno. The query also loads
            ' NombreInterno, RutaInforme and SQLValido, which Imprimir reads from the selected
            ' row.
            cmbInforme.DisplayMember = "NombreExterno"
            cmbInforme.ValueMember = "idCfgInforme"
            cmbInforme.DataSource = conexion.CargarDataTable("SELECT idCfgInforme, NombreExterno, NombreInterno, RutaInforme, SQLValido FROM CfgInforme WHERE idCfgCampo=@idCfgCampo ORDER BY idCfgInforme", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
        Catch ex As Exception
            ' After a failed load the list stays empty, and Imprimir then shows "No se ha
            ' encontrado el informe".
            MessageBox.Show(ex.Message, "frmImprimirCitas_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnImprimir.Click
        Try
            ' Nothing when no report is configured for this idCfgCampo or the load failed.
            If cmbInforme.SelectedItem Is Nothing Then
                MessageBox.Show("No se ha encontrado el informe", "Imprimir citas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim informe As DataRowView = CType(cmbInforme.SelectedItem, DataRowView)
            Dim conexion As New ConexionSQLSERVER
            conexion.AgregarParametro("idPersonal", idPersonal)
            conexion.AgregarParametro("Fecha", Fecha)
            ' SQLValido names a stored procedure that is called with exactly @idPersonal and
            ' @Fecha. Every report configured for the screen must accept those two parameters.
            Dim datos As DataTable = conexion.CargarDataTable(informe("SQLValido").ToString, ConexionSQLSERVER.tipoConsulta.Procedimiento, ConexionSQLSERVER.tipoAcceso.D)
            frmInforme = New frmReport(informe("NombreInterno").ToString)
            frmInforme.CrystalReportViewer1.Dock = DockStyle.Fill
            ' The parts are joined as they are, so RutaInforme must start and end with a
            ' separator. For example, C:\App plus \Informes\ plus the report name gives
            ' C:\App\Informes\<report name>.
            frmInforme.reportDocument1.FileName = My.Application.Info.DirectoryPath & informe("RutaInforme").ToString & informe("NombreInterno").ToString
            frmInforme.reportDocument1.SetDataSource(datos)
            frmInforme.CrystalReportViewer1.ReportSource = frmInforme.reportDocument1
            ' The viewer becomes an MDI child only when the parent form is an MDI container.
            ' Otherwise it opens as its own top-level window.
            If frmPadre IsNot Nothing AndAlso frmPadre.IsMdiContainer Then frmInforme.MdiParent = frmPadre
            frmInforme.Show()
            ' Reached only after the viewer is shown. On any exception the dialog stays open, so
            ' another report can be chosen.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnImprimir_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub
End Class
