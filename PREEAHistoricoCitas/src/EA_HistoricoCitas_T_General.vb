' A patient appointment-history screen built on a shared grid form. The search button opens a
' lookup dialog that fills the patient code and name boxes, and the filter button sends those
' boxes plus the two date pickers to a stored procedure whose rows are bound to the grid `GC`. The
' two report buttons first read the report folder from `cfginforme` for this screen's
' `idCfgCampo`. They then build a procedure call and hand it to `AbrirInforme`, which fills a
' report document and shows it beside this form under the same MDI parent.
Imports System.Data

Public Class EA_HistoricoCitas_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

    Dim NegocioFichas As New NEGFichas.General
    Dim NGSql As New NEGGeneralAdvGrid.SQL

    Private Sub BtnBuscarPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarPaciente.Click
        Try
            'Pantalla de Búsqueda.
            Dim FBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SenTencia, "PBuscar_" & BtnBuscarPaciente.Tag.ToString & " 0,0", "Buscar " & BtnBuscarPaciente.Tag.ToString, BtnBuscarPaciente.Tag.ToString)
            FBuscar.ShowDialog(Me)

            ' The boxes change only when the dialog hands back a row; column 0 goes to the code
            ' box and column 1 to the name box.
            If Not IsNothing(FBuscar.FilaADevolver) Then
                TxtPaciente_0.Text = FBuscar.FilaADevolver.Item(0).ToString
                TxtPaciente_1.Text = FBuscar.FilaADevolver.Item(1).ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BtnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFiltrar.Click
        Try
            cargarGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnFiltrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub cargarGrid()
        Try

            Dim Paciente As String
            Dim NuevoDatatable As New DataTable

            Dim CodPaciente As Integer
            Dim FechaDesde, FechaHasta As Date

            ' A non-empty code box selects `CONPACIENTE` mode with that code, and an empty one
            ' selects `SINPACIENTE` with code 0. The text becomes an Integer through implicit
            ' conversion, so text such as `12a` throws and no query runs.
            If TxtPaciente_0.Text.Length > 0 Then
                CodPaciente = CType(TxtPaciente_0.Text, String)

                Paciente = "CONPACIENTE"
            Else
                CodPaciente = 0
                Paciente = "SINPACIENTE"
            End If

            FechaDesde = DTPFechaDesde.Value.Date
            FechaHasta = DTPFechaHasta.Value.Date
            ' Both dates are at midnight, so only the date part is sent, as yyyyMMdd text whatever
            ' the client culture is.
            NuevoDatatable = NegocioFichas.EjecutarSelect("EXEC PEA_EA_HistoricoCitas_T_General '" & Paciente & "', " & CodPaciente & ", '" & FechaDesde.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', '" & FechaHasta.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' ")
            ' An empty result leaves whatever the grid already showed and only displays the
            ' message.
            If NuevoDatatable.Rows.Count > 0 Then
                Me.GC.DataSource = NuevoDatatable
            Else
                MessageBox.Show("No hay información para la busqueda realizada.", "Histórico Citas - Busqueda", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try


    End Sub


    Private Sub EA_HistoricoCitas_T_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sets the inherited screen type at load, before any button can be used.
            tipoPantalla = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.enumTipoPantalla.Personalizado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EA_HistoricoCitas_T_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
        Try
            ' Clearing the code box makes the next filter run in `SINPACIENTE` mode.
            TxtPaciente_0.Text = ""
            TxtPaciente_1.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnLimpiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InformeFREMAPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InformeFREMAPToolStripMenuItem.Click


    End Sub
    ''' <summary>
    ''' `pProc` holds a procedure name with its arguments but without `EXEC`. A `pRutaRPT` starting
    ''' with `\\` is used as given; any other value is appended to the application folder, so it
    ''' needs leading and trailing backslashes. For example, `\RECURSOS\RPT\` plus `Citas_Dia.rpt`
    ''' gives `&lt;app folder&gt;\RECURSOS\RPT\Citas_Dia.rpt`.
    ''' </summary>
    Private Sub AbrirInforme(ByVal pProc As String, ByVal pNombreRPT As String, ByVal pRutaRPT As String)


        Dim ReportForm As New PREEjecutarAccionAdvGrid.frmReport("cob")
        Dim Ds As New DataTable

        Dim CodProveedorPtaInicio As Integer = -1
        Dim CodProveedorPtaFin As Integer = -1

        Try

            pProc = "EXEC " & pProc & " "

            ' The data comes through `NGSql`, not the `NegocioFichas` object the grid query uses.
            Ds = NGSql.EjecutarSelect(pProc)

            If Strings.Left(pRutaRPT, 2) = "\\" Then
                ReportForm.ReportDocument1.FileName = pRutaRPT & pNombreRPT
            Else
                ReportForm.ReportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & pRutaRPT & pNombreRPT
            End If

            ReportForm.ReportDocument1.SetDataSource(Ds)

            ReportForm.CrystalReportViewer1.ReportSource = ReportForm.ReportDocument1
            ReportForm.CrystalReportViewer1.Visible = True

            ' The report opens non-modally as a sibling MDI child that fills the parent, so this
            ' method returns at once.
            ReportForm.MdiParent = Me.MdiParent
            ReportForm.Dock = DockStyle.Fill

            ReportForm.Show()

        Catch ex As Exception
            ' On any failure the half-built report document and form are disposed before the
            ' message is shown.
            ReportForm.ReportDocument1.Dispose()
            ReportForm.Dispose()
            MessageBox.Show(ex.Message, "AbrirInforme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnInformeFremap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInformeFremap.Click
        Dim NombreInforme As String = ""
        Dim NombreRPT As String = ""
        Dim proc As String = ""
        Dim DtInforme As New DataTable
        Dim PRutaRPT As String
        ' The first matching configuration row supplies the folder; with no row the relative
        ' default folder is used.
        DtInforme = NGSql.EjecutarSelect("Select * from cfginforme where idcfgcampo=" & idCfgCampo)

        If DtInforme.Rows.Count > 0 Then
            PRutaRPT = DtInforme.Rows(0).Item("RutaInforme").ToString
        Else
            PRutaRPT = "\RECURSOS\RPT\"
        End If
        Try


            NombreRPT = "Facturacion_FREMAP.rpt"
            NombreInforme = "Informe FREMAP"
            ' Sends the pickers' dates as yyyyMMdd text.
            proc = proc & "Facturacion_FREMAP_RPT '" & Me.DTPFechaDesde.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' , '" & Me.DTPFechaHasta.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            AbrirInforme(proc, NombreRPT, PRutaRPT)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCitasDia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCitasDia.Click
        Dim NombreInforme As String = ""
        Dim NombreRPT As String = ""
        Dim proc As String = ""
        Dim DtInforme As New DataTable
        Dim PRutaRPT As String
        ' Same folder lookup as the other report button, keyed on this screen's `idCfgCampo`.
        DtInforme = NGSql.EjecutarSelect("Select * from cfginforme where idcfgcampo=" & idCfgCampo)

        If DtInforme.Rows.Count > 0 Then
            PRutaRPT = DtInforme.Rows(0).Item("RutaInforme").ToString
        Else
            PRutaRPT = "\RECURSOS\RPT\"
        End If
        Try


            NombreRPT = "Citas_Dia.rpt"
            NombreInforme = "Consultas Dia"
            ' The daily report takes only the start date; the end picker is ignored here.
            proc = "Citas_Profesionales '" & DTPFechaDesde.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            AbrirInforme(proc, NombreRPT, PRutaRPT)
        Catch ex As Exception

        End Try
    End Sub
End Class
