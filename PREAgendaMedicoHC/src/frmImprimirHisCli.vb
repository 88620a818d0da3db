Imports DATConSQLServer

''' <summary>
''' Imprimir la historia clínica del episodio: con la evolución elegida en el episodio (idHCEpiEvolucion distinto
''' de 0) o con todas las del episodio. El informe es el de CfgInforme 'HistoriaClinica.rpt' (idCfgCampo -1) y sus
''' datos los del procedimiento PImprimirHistoriaClinicaEpisodio; se abre en el visor.
''' </summary>
Public Class frmImprimirHisCli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' idHCEpiEvolucion equal to 0 means no evolution was selected in the episode.
    ''' </summary>
    Private idPersonal, idHC, idHCEpisodio, idHCEpiEvolucion, idTipEspMed As Integer
    Public frmInforme As frmReport

    Friend WithEvents chkSoloEvolucion As New CheckBox
    Friend WithEvents TBtnImprimir As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnCerrar As New ComponentFactory.Krypton.Toolkit.KryptonButton

    Public Sub New(ByVal pidPersonal As Integer, ByVal pPersonal As String, ByVal pidHC As Integer, ByVal pidHCEpisodio As Integer, _
                   ByVal pEpisodio As String, ByVal pidHCEpiEvolucion As Integer, ByVal pTexto As String, ByVal pidTipEspMed As Integer, ByVal pOpcion As String)
        idPersonal = pidPersonal
        idHC = pidHC
        idHCEpisodio = pidHCEpisodio
        idHCEpiEvolucion = pidHCEpiEvolucion
        idTipEspMed = pidTipEspMed
        Me.Text = "Imprimir historia clínica"
        Me.ClientSize = New Size(420, 190)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(New Label With {.Text = "Profesional: " & pPersonal, .Left = 10, .Top = 10, .Width = 400})
        Me.Controls.Add(New Label With {.Text = "Episodio: " & pEpisodio, .Left = 10, .Top = 32, .Width = 400})
        ' Two lines high (Height 40), so a longer descriptive text wraps instead of being cut off.
        Me.Controls.Add(New Label With {.Text = pTexto, .Left = 10, .Top = 54, .Width = 400, .Height = 40})
        chkSoloEvolucion.SetBounds(10, 100, 400, 22)
        chkSoloEvolucion.Text = "Sólo la evolución seleccionada"
        ' With no selected evolution, the box is disabled and unchecked, so the procedure always
        ' receives 0. With one, it starts checked, and unchecking it prints all evolutions.
        chkSoloEvolucion.Enabled = idHCEpiEvolucion <> 0
        chkSoloEvolucion.Checked = idHCEpiEvolucion <> 0
        TBtnImprimir.SetBounds(220, 150, 90, 28) : TBtnImprimir.Text = "Imprimir"
        TBtnCerrar.SetBounds(320, 150, 90, 28) : TBtnCerrar.Text = "Cerrar"
        chkSoloEvolucion.Name = "chkSoloEvolucion"
        TBtnImprimir.Name = "TBtnImprimir"
        TBtnCerrar.Name = "TBtnCerrar"
        Me.Controls.AddRange(New Control() {chkSoloEvolucion, TBtnImprimir, TBtnCerrar})
    End Sub

    Private Sub TBtnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnImprimir.Click
        Try
            Dim conexion As New ConexionSQLSERVER
            ' Runs before any parameter is added to the connection, so this query carries none.
            ' Only the first row is read later.
            Dim informe As DataTable = conexion.CargarDataTable("SELECT NombreInterno, RutaInforme FROM CfgInforme WHERE NombreInterno='HistoriaClinica.rpt' AND idCfgCampo=-1", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            If informe.Rows.Count = 0 Then
                MessageBox.Show("No se ha encontrado el informe", "Imprimir Historia Clinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            conexion.AgregarParametro("idHCEpisodio", idHCEpisodio)
            ' Both IIf branches are plain values, so evaluating both has no side effect. For
            ' example, with evolution 57 and the box checked the procedure receives 57; unchecked,
            ' it receives 0, the value used for all evolutions.
            conexion.AgregarParametro("idHCEpiEvolucion", IIf(chkSoloEvolucion.Checked, idHCEpiEvolucion, 0))
            Dim datos As DataTable = conexion.CargarDataTable("PImprimirHistoriaClinicaEpisodio", ConexionSQLSERVER.tipoConsulta.Procedimiento, ConexionSQLSERVER.tipoAcceso.D)
            ' An empty result stops here, before the viewer form is created.
            If datos.Rows.Count = 0 Then
                MessageBox.Show("No se ha encontrado informacion de Historia Clinica para el paciente.", "Imprimir Historia Clinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            frmInforme = New frmReport("HistoriaClinica")
            frmInforme.CrystalReportViewer1.Dock = DockStyle.Fill
            ' Same joining rule as the appointments report: RutaInforme must begin and end with a
            ' separator, and a UNC directory is not treated differently here.
            frmInforme.reportDocument1.FileName = My.Application.Info.DirectoryPath & informe.Rows(0)("RutaInforme").ToString & informe.Rows(0)("NombreInterno").ToString
            frmInforme.reportDocument1.SetDataSource(datos)
            frmInforme.CrystalReportViewer1.ReportSource = frmInforme.reportDocument1
            ' No MDI parent is assigned, so the viewer opens as a top-level window.
            frmInforme.Show()
            ' Reached only on success. When the report or its data is missing, or an error occurs,
            ' the dialog stays open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Imprimir informe", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub
End Class
