' Lets the user pick a clinical-record report from a print menu and shows it in a Crystal Reports
' viewer that opens as a child of this form's MDI parent. CmBtnImprimir_ItemClicked reads the
' chosen report's row from CFGINFORME and stores the file name and folder in form fields. It then
' opens one of several fixed reports at once, shows the cubeta label panel, or shows a date-range
' panel. The panels' accept buttons finish the job: BtnAceptar_Click runs the configured procedure
' between the two dates, and BtnEtiquetas_Click prints labels for the selected record or for -1.
' Each report method loads a DataTable through negocioFichas, binds it and any named subreports to
' the .rpt file, and docks the viewer in the parent.
Imports NEGGeneral.General
Imports C1.Win.C1TrueDBGrid
Imports NEGFichas.General
Imports NEGGeneralAdvGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Public Class HistoriaClinica_T_General
    Dim negocioGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Runs every report query in this form, either as raw EXEC text through EjecutarSelect or as a
    ''' named procedure with two dates through EjecutarProcedimientoAlmacenado.
    ''' </summary>
    Dim negocioFichas As New NEGFichas.General
    ''' <summary>
    ''' Used here only to read the CFGINFORME configuration row for the clicked menu item.
    ''' </summary>
    Dim NGSql As New NEGGeneralAdvGrid.SQL
    ''' <summary>
    ''' Report file name, taken from the Name of the clicked menu item, for example
    ''' "EtiquetaCubeta.rpt". It is compared upper-cased, so the case of the item name does not
    ''' matter.
    ''' </summary>
    Dim nomRPT As String
    ''' <summary>
    ''' Report folder, taken from the clicked item's Tag. A value starting with \\ is used as a full
    ''' network path. Any other value is appended to the application directory, so it needs a
    ''' leading backslash.
    ''' </summary>
    Dim rutaRPT As String
    ''' <summary>
    ''' EXEC text last built by a report method; BtnAceptar_Click runs it when sqlInforme is empty.
    ''' Only AbrirInformeConsultaExternaMedico and AbrirInformeRelacionResidentes write this field;
    ''' the other methods declare locals of the same name.
    ''' </summary>
    Dim procedimiento As String
    ''' <summary>
    ''' Name of the date-range procedure, read from CFGINFORME.SQLValido. It is set only in the
    ''' date-panel branch and never cleared, so once filled it decides the query of every later
    ''' BtnAceptar_Click.
    ''' </summary>
    Dim sqlInforme As String = ""
    ''' <summary>
    ''' Holds the latest query result. The report methods that use this field reassign it for each
    ''' subreport, right after the previous table has been bound.
    ''' </summary>
    Dim DtReport As New DataTable

    Private Sub HistoriaClinica_T_General_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tipoFormulario = "normal"
    End Sub

    ''' <summary>
    ''' Runs the date-range report chosen in CmBtnImprimir_ItemClicked. Only the Date part of each
    ''' picker reaches the procedure, so any time of day on the pickers is dropped.
    ''' </summary>
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Select Case nomRPT.ToUpper
            Case "CONSULTAEXTERNA.RPT"

            Case "PAÑALESFV2.RPT", "CONSULTAEXTERNAMEDICO.RPT", "AT00003_CONTROLDIURESIS.RPT", "PAUTASHIGIENE.RPT"

        End Select
        Dim fImprimirConsultaExternaAuxiliar As New PREFormTablaAdvGrid.frmReport("cob")
        ' The panel is hidden before the query runs, so it stays closed even when the query or the
        ' report load fails and the error box appears.
        GBGeneral.Visible = False
        Try
            ' With sqlInforme set, that procedure receives the start and end dates; otherwise the
            ' EXEC text stored in procedimiento is run as is.
            If sqlInforme <> "" Then
                DtReport = negocioFichas.EjecutarProcedimientoAlmacenado(sqlInforme, txtFecInicio.Value.Date, txtFecFin.Value.Date)
            Else
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
            End If
            ' Path rule shared by the report methods. With rutaRPT "\RECURSOS\RPT\" and nomRPT
            ' "Informe.rpt", the file becomes the application directory followed by
            ' "\RECURSOS\RPT\Informe.rpt". A rutaRPT such as "\\host\rpt\" is used without the
            ' directory.
            If Microsoft.VisualBasic.Left(rutaRPT, 2) = "\\" Then
                fImprimirConsultaExternaAuxiliar.reportDocument1.FileName = rutaRPT & nomRPT
            Else
                fImprimirConsultaExternaAuxiliar.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If

            ' Binds the whole result table as the main report's source; no subreports are fed on
            ' this path.
            fImprimirConsultaExternaAuxiliar.reportDocument1.SetDataSource(DtReport)
            fImprimirConsultaExternaAuxiliar.CrystalReportViewer1.ReportSource = fImprimirConsultaExternaAuxiliar.reportDocument1
            fImprimirConsultaExternaAuxiliar.CrystalReportViewer1.Visible = True
            ' Each accept creates a new viewer form, attached to this form's MDI parent and
            ' filling it.
            fImprimirConsultaExternaAuxiliar.MdiParent = Me.MdiParent
            fImprimirConsultaExternaAuxiliar.Dock = DockStyle.Fill
            fImprimirConsultaExternaAuxiliar.Show()
        Catch ex As Exception
            ' Any failure in the query, the path or the report load ends here as a message box,
            ' and nothing is rethrown.
            MessageBox.Show(ex.Message, "Aceptar Fechas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the date panel without running anything; sqlInforme keeps its value.
    ''' </summary>
    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        GBGeneral.Visible = False
    End Sub

    ''' <summary>
    ''' Shared handler for the cubeta panel's two buttons, which are told apart by their upper-cased
    ''' control Name. Renaming either button would stop its case from matching.
    ''' </summary>
    Private Sub BtnEtiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelarEtiCub.Click, BtnAceptarEtiCub.Click
        Dim nombreBoton As String = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Name.ToUpper
        Select Case nombreBoton
            Case "BTNCANCELARETICUB"
                GBCubeta.Visible = False
            Case "BTNACEPTARETICUB"
                ' The Tag holds whatever RBResidente_Uno_Click copied from the last radio button
                ' clicked. "1" prints the record returned by DevolveridTablaSeleccionada, "-1"
                ' passes -1 to the procedure, and any other text prints nothing.
                Select Case BtnAceptarEtiCub.Tag.ToString
                    Case "1"
                        AbrirInformeEtiquetasCubeta(DevolveridTablaSeleccionada())
                    Case "-1"
                        AbrirInformeEtiquetasCubeta(-1)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Entry point for every report. The clicked item's Name must equal both the .rpt file name and
    ''' CFGINFORME.NombreInterno for the current idCfgCampo.
    ''' </summary>
    Public Sub CmBtnImprimir_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnImprimir.ItemClicked
        Try
            Dim tabla As New DataTable
            Me.nomRPT = e.ClickedItem.Name
            ' Single quotes in the item name are doubled so the name stays one SQL string literal.
            ' For example, O'Brien.rpt becomes 'O''Brien.rpt'.
            tabla = NGSql.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='" & Replace(e.ClickedItem.Name.ToString, "'", "''") & "' AND idCfgcampo=" & idCfgCampo & "", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
            ' When no row matches, the click changes only nomRPT. When several rows match, only
            ' the first one is read.
            If tabla.Rows.Count > 0 Then
                ' Only type "2" opens anything; type "1" and any other type leave the form as it
                ' was, apart from nomRPT.
                Select Case tabla.Rows(0).Item("idCfgTipInforme").ToString
                    Case "1"

                    Case "2"
                        rutaRPT = e.ClickedItem.Tag.ToString
                        ' Both date pickers are reset to today before any panel or report is
                        ' shown.
                        Me.txtFecInicio.Value = Date.Now.ToShortDateString
                        Me.txtFecFin.Value = Date.Now.ToShortDateString
                        Select Case Me.nomRPT.ToUpper
                            ' Cubeta labels need a choice between one record and all, so only the
                            ' panel is shown here; printing waits for BtnAceptarEtiCub.
                            Case "ETIQUETACUBETA.RPT"
                                GBCubeta.Visible = True
                                GBCubeta.BringToFront()
                            ' These four reports take the selected record and open straight away,
                            ' without a panel.
                            Case "CONSULTAEXTERNAMEDICO.RPT"
                                AbrirInformeConsultaExternaMedico()
                            Case "RELACIONRESIDENTESDIAGNOSTICOS.RPT"
                                AbrirInformeRelacionResidentes()
                            Case "DERIVACIONURGENCIASAUXILIAR.RPT"
                                AbrirInformeDerivacionUrgenciasAuxiliar()
                            Case "INFORMEMEDICOESPERANZA.RPT"
                                AbrirInformeMedicoResEsperanza()
                            Case Else
                                ' Informe entre dos fechas: su procedimiento (SQLValido) recibe las del panel.
                                sqlInforme = tabla.Rows(0).Item("SQLValido").ToString
                                GBGeneral.Visible = True
                                GBGeneral.BringToFront()
                        End Select
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CmBtnImprimir_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'Informes
    Private Sub AbrirInformeEtiquetasCubeta(ByVal pidCaso As Integer)
        ' Uses its own fixed folder and file name instead of rutaRPT and nomRPT, and a local
        ' procedimiento, so the form fields stay as they were.
        Dim Tabla As New DataTable
        Try
            ' pidCaso goes unquoted into the EXEC text, so -1 reaches the procedure as the number
            ' -1.
            Dim procedimiento As String = "Exec HistoriaClinica_EtiquetaCubeta_RPT " & pidCaso
            Dim fInforme As New PREFormTablaAdvGrid.frmReport("cob")
            Dim rutaRPT As String = "\RECURSOS\RPT\"
            Dim nombreRPT As String = "EtiquetaCubeta.rpt"

            Tabla = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)

            ' The fixed folder starts with a single backslash, so this test always takes the
            ' application-directory branch.
            If Microsoft.VisualBasic.Left(rutaRPT, 2) = "\\" Then
                fInforme.reportDocument1.FileName = rutaRPT & nombreRPT
            Else
                fInforme.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nombreRPT
            End If
            fInforme.reportDocument1.SetDataSource(Tabla)
            fInforme.CrystalReportViewer1.ReportSource = fInforme.reportDocument1

            fInforme.CrystalReportViewer1.Visible = True
            fInforme.MdiParent = Me.MdiParent
            fInforme.Dock = DockStyle.Fill
            fInforme.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInformeEtiquetasCubeta", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
    ''' <summary>
    ''' Prints the consultation report for the record returned by DevolveridTablaSeleccionada, which
    ''' is called again for each of the three queries.
    ''' </summary>
    Private Sub AbrirInformeConsultaExternaMedico()
        Dim fImprimirConsultaExternaAuxiliar As New PREFormTablaAdvGrid.frmReport("cob")
        Try
            ' Unlike BtnAceptar_Click, this always prefixes the folder with the application
            ' directory, even for a \\ path.
            fImprimirConsultaExternaAuxiliar.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            ' Writes the form field procedimiento. After this method, a BtnAceptar_Click with an
            ' empty sqlInforme reruns the last text built here: the treatment query when the
            ' folder is local, otherwise this one.
            procedimiento = "Exec HistoriaClinica_ConsultaExternaMedico_RPT '" & DevolveridTablaSeleccionada() & "'"
            DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
            fImprimirConsultaExternaAuxiliar.reportDocument1.SetDataSource(DtReport)
            ' Subreports are fed only for a local folder. With a \\ folder, the main report is
            ' shown without subreport data and FileName is assigned the same path again.
            If Microsoft.VisualBasic.Left(rutaRPT, 2) <> "\\" Then

                'Subinforme - Diagnóstico
                procedimiento = "Exec HistoriaClinica_ConsultaExternaMedico_SUBDiagnostico_RPT '" & DevolveridTablaSeleccionada() & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                ' The name passed to Subreports must match a subreport name inside the .rpt file.
                fImprimirConsultaExternaAuxiliar.reportDocument1.Subreports("Diagnostico").SetDataSource(DtReport)

                'Subinforme - Tratamiento
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBTratamiento_RPT '" & DevolveridTablaSeleccionada() & "'"
                ' The treatment subreport reuses the emergency-referral treatment procedure with
                ' the same id.
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirConsultaExternaAuxiliar.reportDocument1.Subreports("Tratamiento").SetDataSource(DtReport)
            Else
                fImprimirConsultaExternaAuxiliar.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If
            fImprimirConsultaExternaAuxiliar.CrystalReportViewer1.ReportSource = fImprimirConsultaExternaAuxiliar.reportDocument1
            fImprimirConsultaExternaAuxiliar.CrystalReportViewer1.Visible = True
            fImprimirConsultaExternaAuxiliar.MdiParent = Me.MdiParent
            fImprimirConsultaExternaAuxiliar.Dock = DockStyle.Fill
            fImprimirConsultaExternaAuxiliar.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInforme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the consultation report, with three subreports. Here the id goes into the
    ''' EXEC text without quotes.
    ''' </summary>
    Private Sub AbrirInformeRelacionResidentes()
        Dim fImprimirRelacionResidentes As New PREFormTablaAdvGrid.frmReport("cob")
        Try
            fImprimirRelacionResidentes.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT

            'DATOS A NIVEL DE EPISODIOS
            procedimiento = "Exec RELACIONRESIDENTESDIAGNOSTICOS_RPT  " & DevolveridTablaSeleccionada() & " "
            DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
            fImprimirRelacionResidentes.reportDocument1.SetDataSource(DtReport)
            ' The main data is bound before the subreports. Each SetDataSource runs before
            ' DtReport is overwritten by the next query, because that variable is shared by all of
            ' them.
            If Microsoft.VisualBasic.Left(rutaRPT, 2) <> "\\" Then

                'Informe - Episodios
                procedimiento = "Exec RELACIONRESIDENTESDIAGNOSTICOS_EPISODIOS_RPT " & DevolveridTablaSeleccionada() & ""
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirRelacionResidentes.reportDocument1.Subreports("RESIDENTES_EPISODIOS").SetDataSource(DtReport)

                'Informe - Diagnosticos
                procedimiento = "Exec RELACIONRESIDENTESDIAGNOSTICOS_DIAGNOSTICOS_RPT " & DevolveridTablaSeleccionada() & ""
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirRelacionResidentes.reportDocument1.Subreports("RESIDENTES_DIAGNOSTICOS").SetDataSource(DtReport)

                'Informe - Tratramientos
                procedimiento = "Exec RELACIONRESIDENTESDIAGNOSTICOS_TRATAMIENTOS_RPT " & DevolveridTablaSeleccionada() & ""
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirRelacionResidentes.reportDocument1.Subreports("RESIDENTES_TRATAMIENTOS").SetDataSource(DtReport)

            Else
                fImprimirRelacionResidentes.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If
            fImprimirRelacionResidentes.CrystalReportViewer1.ReportSource = fImprimirRelacionResidentes.reportDocument1
            fImprimirRelacionResidentes.CrystalReportViewer1.Visible = True
            fImprimirRelacionResidentes.MdiParent = Me.MdiParent
            fImprimirRelacionResidentes.Dock = DockStyle.Fill
            fImprimirRelacionResidentes.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInforme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Uses local DtReport and procedimiento, so the form fields are untouched. The selected id is
    ''' read once, so all six queries use the same value.
    ''' </summary>
    Private Sub AbrirInformeDerivacionUrgenciasAuxiliar()
        Dim fImprimirDerivacionUrgenciasAuxiliar As New PREFormTablaAdvGrid.frmReport("cob")
        Dim DtReport As New DataTable
        Dim idCaso As Integer = DevolveridTablaSeleccionada()
        Try
            fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            ' idCaso is put inside quotes, so the procedure receives it as a string literal such
            ' as '42'.
            Dim procedimiento As String = "Exec HistoriaClinica_DerivacionUrgenciasAuxiliar_RPT '" & idCaso & "'"
            DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
            fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.SetDataSource(DtReport)
            ' Five subreports are bound in turn by name; with a \\ folder only the main report
            ' gets data.
            If Microsoft.VisualBasic.Left(rutaRPT, 2) <> "\\" Then

                'Informe - Antecedentes
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBAntecedentes_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.Subreports("Antecedentes").SetDataSource(DtReport)

                'Informe - Alergias
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBAlergias_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.Subreports("Alergias").SetDataSource(DtReport)

                'Informe - Tratamiento
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBTratamiento_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.Subreports("Tratamiento").SetDataSource(DtReport)

                'Informe - Diagnostico
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBDiagnostico_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.Subreports("Diagnostico").SetDataSource(DtReport)

                'Informe - DerivacionUrgencias
                procedimiento = "Exec HistoriaClinica_DerivacionUrgenciasAuxiliar_SUBHisDerivacion_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.Subreports("DerivacionUrgencias").SetDataSource(DtReport)
            Else
                fImprimirDerivacionUrgenciasAuxiliar.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If
            fImprimirDerivacionUrgenciasAuxiliar.CrystalReportViewer1.ReportSource = fImprimirDerivacionUrgenciasAuxiliar.reportDocument1
            fImprimirDerivacionUrgenciasAuxiliar.CrystalReportViewer1.Visible = True
            fImprimirDerivacionUrgenciasAuxiliar.MdiParent = Me.MdiParent
            fImprimirDerivacionUrgenciasAuxiliar.Dock = DockStyle.Fill
            fImprimirDerivacionUrgenciasAuxiliar.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInformeDerivacionUrgenciasAuxiliar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as the referral report, with three subreports. Its error box shows
    ''' the referral report's caption.
    ''' </summary>
    Private Sub AbrirInformeMedicoResEsperanza()
        Dim fImprimirMedicoResEsperanza As New PREFormTablaAdvGrid.frmReport("cob")
        Dim DtReport As New DataTable
        Dim idCaso As Integer = DevolveridTablaSeleccionada()
        Try
            fImprimirMedicoResEsperanza.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            Dim procedimiento As String = "Exec HistoriaClinica_InformeMedicoEsperanza_RPT '" & idCaso & "'"
            DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
            fImprimirMedicoResEsperanza.reportDocument1.SetDataSource(DtReport)
            If Microsoft.VisualBasic.Left(rutaRPT, 2) <> "\\" Then

                'Informe - Antecedentes personales
                procedimiento = "Exec HistoriaClinica_InformeMedicoEsperanza_SubHisAntecedentesPersonal_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirMedicoResEsperanza.reportDocument1.Subreports("AntecedentesPersonales").SetDataSource(DtReport)

                'Informe - Tratamiento Farmacologico
                procedimiento = "Exec HistoriaClinica_InformeMedicoEsperanza_SubHisTratamientoFarmacologico_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirMedicoResEsperanza.reportDocument1.Subreports("Tratamiento").SetDataSource(DtReport)

                'Informe - Alergias
                procedimiento = "Exec HistoriaClinica_InformeMedicoEsperanza_SubHisAlergias_RPT '" & idCaso & "'"
                DtReport = negocioFichas.EjecutarSelect(procedimiento, NEGGeneral.General.tipoAcceso.Normal)
                fImprimirMedicoResEsperanza.reportDocument1.Subreports("Alergias").SetDataSource(DtReport)

            Else
                fImprimirMedicoResEsperanza.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If
            fImprimirMedicoResEsperanza.CrystalReportViewer1.ReportSource = fImprimirMedicoResEsperanza.reportDocument1
            fImprimirMedicoResEsperanza.CrystalReportViewer1.Visible = True
            fImprimirMedicoResEsperanza.MdiParent = Me.MdiParent
            fImprimirMedicoResEsperanza.Dock = DockStyle.Fill
            fImprimirMedicoResEsperanza.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInformeDerivacionUrgenciasAuxiliar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. Whatever Tag the clicked button holds is copied to
    ''' BtnAceptarEtiCub, so the last option clicked decides what BtnEtiquetas_Click prints; it acts
    ''' only on "1" or "-1".
    ''' </summary>
    Private Sub RBResidente_Uno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBResidente_Uno.Click, RBResidente_Todos.Click
        BtnAceptarEtiCub.Tag = CType(sender, RadioButton).Tag
    End Sub

End Class
