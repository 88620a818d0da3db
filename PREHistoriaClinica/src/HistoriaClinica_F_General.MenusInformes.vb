' Event handlers and helpers for the clinical-history form: context menus that open dialogs, a
' print menu that builds Crystal reports, grid handlers for the pharmacological treatment, search
' buttons, tab validation and copying a treatment. The print path goes from the clicked menu item,
' through the nomRPT and rutaRPT fields, to one report builder. Each builder runs stored
' procedures through NegFicha.EjecutarSelect and binds the resulting tables to the report and its
' subreports. The field tablaRel picks the branch that applies to the current relation. The grid
' and button handlers rebuild the NEGHC field from idTabla and idTablaRel, and the date handler
' then uses it. Most handlers catch every exception and show it in a message box titled with the
' handler's name.
Imports ComponentFactory.Krypton.Toolkit
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' Recomputes two treatment fields when date control _24 changes, but only while checkbox _23
    ''' is ticked. It uses the NEGHC instance that the grid or button handlers below last built for
    ''' the current record. If NEGHC is still Nothing, or any box holds text that CDbl cannot
    ''' convert, the exception is caught and shown, and no field is changed.
    ''' </summary>
    Private Sub txthistratamientofarmacologico_24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_24.ValueChanged
        Try
            If CType(chkhistratamientofarmacologico_23, Janus.Windows.EditControls.UICheckBox).Checked = True Then
                ' Box _8 is converted with CDbl at the next step, and CDbl("") throws, so an empty
                ' box is turned into 0 first.
                If txthistratamientofarmacologico_8.Text = "" Then txthistratamientofarmacologico_8.Text = 0
                ' Passes the five quantities in boxes _10, _12, _14, _16 and _18 to
                ' CalcularConsumoDiario. Box _19 receives the result, and the next call then reads
                ' _19 again, so this line must run first.
                txthistratamientofarmacologico_19.Text = NEGHC.CalcularConsumoDiario(CDbl(txthistratamientofarmacologico_10.Text), _
                                             CDbl(txthistratamientofarmacologico_12.Text), _
                                                CDbl(txthistratamientofarmacologico_14.Text), _
                                                    CDbl(txthistratamientofarmacologico_16.Text), _
                                                        CDbl(txthistratamientofarmacologico_18.Text))

                ' Reads column 2 of the row behind the selected item of combo _31. With no
                ' selection, SelectedIndex is -1, Items(-1) throws, and the catch below reports
                ' the error.
                txthistratamientofarmacologico_25.Text = NEGHC.CalcularFechaFinVisado(CDbl(txthistratamientofarmacologico_8.Text), CDbl(txthistratamientofarmacologico_19.Text), cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), txthistratamientofarmacologico_24.Text)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_24_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub



    Private Sub txthistratamientofarmacologico_21_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_21.CloseUp
        Try
            ' Clears the form-level flag avisoFechaFinTratamiento whenever the dropdown of date
            ' control _21 closes.
            avisoFechaFinTratamiento = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_21_CloseUp", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub CMAviso_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMAviso.ItemClicked
        Try


            ' Opens the notice dialog modally for the current record (idTabla) and the field id
            ' held in idCfgCampo.
            Dim FichaAviso As New PREFormAviso.frmAviso(idTabla, idCfgCampo)
            FichaAviso.ShowDialog(Me)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMAviso_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub CmTBtnImprimir_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTBtnImprimir.ItemClicked
        ' The item's Name must be the report file name and its Tag the folder path. Both are kept
        ' in fields because the builders read them to build the file path. These two lines sit
        ' outside the Try, so an item whose Tag is Nothing throws before the handler's catch can
        ' report it.
        nomRPT = e.ClickedItem.Name
        rutaRPT = e.ClickedItem.Tag.ToString

        Try
            ' The name is compared in upper case, so "DerivacionUrgenciasATS.rpt" matches the
            ' first case. Both urgency reports share one builder, which takes the file from
            ' nomRPT, and names that match no case do nothing.
            Select Case nomRPT.ToUpper

                Case "DERIVACIONURGENCIASATS.RPT", "DERIVACIONURGENCIASMEDICO.RPT"
                    AbrirInformeDerivacionUrgencias()
                Case "GRAFICATENSION"
                    AbrirExcelGraficaTension()
                Case "CONSULTAEXTERNAMEDICO.RPT"
                    AbrirInformeConsultaExternaMedico()

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CmTBtnImprimir_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the outpatient report for the current history (idTabla) and the selected related
    ''' record (idTablaRel), then shows it in a non-modal viewer. The main data comes first;
    ''' subreports are fed only when the report path is local.
    ''' </summary>
    Private Sub AbrirInformeConsultaExternaMedico()
        Dim ReportEnfermeria As New PREFormTablaAdvGrid.frmReport("cob")

        Dim Sql As String
        Dim vData As New DataTable

        Try
            'Asignación de ruta del informe y parámetro 
            ReportEnfermeria.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & rutaRPT & nomRPT
            'Consulta SQL 
            Sql = "Exec HistoriaClinica_ConsultaExternaMedico_RPT " & idTabla & "," & idTablaRel.ToString
            'Cargar en el DataTable los datos de la consulta
            vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)

            ' The path is application folder & rutaRPT & nomRPT, so rutaRPT must start and end
            ' with a separator. For example, "\Informes\" and "ConsultaExternaMedico.rpt" give
            ' "<app folder>\Informes\ConsultaExternaMedico.rpt". The main data table is bound
            ' after the file is set.
            ReportEnfermeria.reportDocument1.SetDataSource(vData)

            'Cargar Subreport si la ruta no es de red, si es de red, se cargan SubReports guardados en el informe
            If Strings.Left(rutaRPT, 2) <> "\\" Then

                ' Both ids are placed into the Exec text unquoted, so they must be numeric here.
                ' The subreport calls pass only idTabla.
                Sql = "Exec HistoriaClinica_ConsultaExternaMedico_SUBDiagnostico_RPT " & idTabla & ""
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ' Subreports are looked up by name, so "Diagnostico" and "Tratamiento" must exist
                ' in the .rpt file with these exact names.
                ReportEnfermeria.reportDocument1.Subreports("Diagnostico").SetDataSource(vData)

                ' The treatment subreport is filled by the urgency-referral treatment procedure,
                ' the same one the referral report below uses.
                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBTratamiento_RPT " & idTabla & ""
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("Tratamiento").SetDataSource(vData)

            Else
                ReportEnfermeria.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & rutaRPT & nomRPT

            End If

            ' The viewer becomes a docked, filled child of this form's MDI parent. Show returns at
            ' once, so this form stays usable.
            ReportEnfermeria.CrystalReportViewer1.ReportSource = ReportEnfermeria.reportDocument1
            ReportEnfermeria.CrystalReportViewer1.Visible = True
            ReportEnfermeria.MdiParent = Me.MdiParent
            ReportEnfermeria.Dock = DockStyle.Fill
            ReportEnfermeria.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInforme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the emergency-referral report (ATS or doctor variant, taken from nomRPT) in the same
    ''' way as the outpatient one, but with five subreports. Here the ids are sent as quoted
    ''' strings.
    ''' </summary>
    Private Sub AbrirInformeDerivacionUrgencias()

        Dim ReportEnfermeria As New PREFormTablaAdvGrid.frmReport("cob")

        Dim Sql As String
        Dim vData As New DataTable

        Try
            'Asignación de ruta del informe y parámetro 
            ReportEnfermeria.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & rutaRPT & nomRPT
            'Consulta SQL 
            Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_RPT '" & idTabla & "', '" & idTablaRel.ToString & "'"
            'Cargar en el DataTable los datos de la consulta
            vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)

            ReportEnfermeria.reportDocument1.SetDataSource(vData)

            'Cargar Subreport si la ruta no es de red, si es de red, se cargan SubReports guardados en el informe
            If Strings.Left(rutaRPT, 2) <> "\\" Then

                ' Antecedentes, Alergias, Tratamiento and Diagnostico get only the history id.
                ' ObservacionDerivacion also gets idTablaRel, so it shows the selected referral.
                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBAntecedentes_RPT '" & idTabla & "'"
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("Antecedentes").SetDataSource(vData)

                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBAlergias_RPT '" & idTabla & "'"
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("Alergias").SetDataSource(vData)

                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBTratamiento_RPT '" & idTabla & "'"
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("Tratamiento").SetDataSource(vData)

                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBHisDerivacion_RPT '" & idTabla & "'," & idTablaRel.ToString & ""
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("ObservacionDerivacion").SetDataSource(vData)

                Sql = "Exec HistoriaClinica_DerivacionUrgenciasMedico_SUBDiagnostico_RPT '" & idTabla & "'"
                vData = NegFicha.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.Select)
                ReportEnfermeria.reportDocument1.Subreports("Diagnostico").SetDataSource(vData)

            Else
                ReportEnfermeria.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & rutaRPT & nomRPT

            End If

            With ReportEnfermeria
                .CrystalReportViewer1.ReportSource = ReportEnfermeria.reportDocument1
                .CrystalReportViewer1.Visible = True
                .MdiParent = Me.MdiParent
                .Dock = DockStyle.Fill
                .Show()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirInformeDerivacionUrgencias", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub


    ''' <summary>
    ''' Opens the diagnosis dialog modally for the current history. The handler is wired to
    ''' CMTratDiagnosticoMed despite its name.
    ''' </summary>
    Private Sub CMTratamiento_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTratDiagnosticoMed.ItemClicked
        Try
            Dim FichaFarmaco As New PreGestionHistoriaClinica.DiagnosticoMedico(idTabla, "hisdiagnosticomedico")
            FichaFarmaco.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTratamiento_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub CMTratEpisodioClin_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTratEpisodioClin.ItemClicked
        Try
            ' Opens the clinical-episode dialog modally for the current history.
            Dim FichaEpisodio As New PreGestionHistoriaClinica.EpisodioClinico(idTabla, "HisEpisodioClinico")
            FichaEpisodio.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTratEpisodioClin_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub CMMedicamento_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMMedicamento.ItemClicked
        Dim Tabla As String

        Try
            ' The Tag is compared in upper case; only HISEPISODIOCLINICO opens the medication
            ' dialog, and other tags do nothing. An item with no Tag throws, and the catch reports
            ' it.
            Tabla = e.ClickedItem.Tag.ToString.ToUpper
            Select Case Tabla
                Case "HISEPISODIOCLINICO"
                    Dim FichaMedicamento As New PreGestionHistoriaClinica.Medicamento(tablaRel)
                    FichaMedicamento.ShowDialog(Me)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMMedicamento_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub TDBGrid1_RowColChange_1(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGrid1.RowColChange
        Try

            ' Runs on every row or column move in the grid, but only for the
            ' pharmacological-treatment relation.
            Select Case tablaRel.ToUpper
                Case "HISTRATAMIENTOFARMACOLOGICO"
                    '---Comprobar si fecha final visado < fecha actual---
                    NEGHC = New NEGHistoriaClinica.General(idTabla, CInt(idTablaRel))
                    If NEGHC.CompararFechasTratamientoFarmacologico = False Then
                        ' Label _34 is shown when CompararFechasTratamientoFarmacologico returns
                        ' False, and hidden otherwise.
                        txthistratamientofarmacologico_34.Visible = True
                    Else
                        txthistratamientofarmacologico_34.Visible = False
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGrid1_RowColChange_1", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Same check as the row-change handler. It also enables or disables control _20 to match the
    ''' result, so _20 stays locked while the comparison returns False.
    ''' </summary>
    Private Sub TDBGrid1_DoubleClick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.DoubleClick
        Try

            Select Case tablaRel.ToUpper
                Case "HISTRATAMIENTOFARMACOLOGICO"
                    '---Comprobar si fecha final visado < fecha actual---
                    NEGHC = New NEGHistoriaClinica.General(idTabla, CInt(idTablaRel))
                    If NEGHC.CompararFechasTratamientoFarmacologico = False Then
                        txthistratamientofarmacologico_20.Enabled = False
                        txthistratamientofarmacologico_34.Visible = True
                    Else
                        txthistratamientofarmacologico_20.Enabled = True
                        txthistratamientofarmacologico_34.Visible = False
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGrid1_DoubleClick_1", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Returns the ids of the HISANALITICADET rows linked to the idHisAnalitica shown in the
    ''' current grid row. Any failure, for example an empty cell that breaks the query, returns
    ''' Nothing instead of throwing, so callers must check for it.
    ''' </summary>
    Private Function TDBGTDBGAnaDetalle_cant() As DataTable

        Dim vdataTras As New DataTable

        Try
            vdataTras = NegFicha.EjecutarSelect(" SELECT idHISANALITICADET  " & _
            " FROM HISANALITICADET  " & _
            " WHERE ( HISANALITICADET.idHISANALITICA = " & TDBGrid1.Columns("idHisAnalitica").CellText(TDBGrid1.Row) & ")", Global.NEGGeneral.General.tipoAcceso.Select)

            Return vdataTras
        Catch ex As Exception
            Return Nothing
        End Try


    End Function

    Private Sub TDBGridBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridBTN.Click
        Try

            ' Rebuilds NEGHC for the current record and expands the lower panel of
            ' SplitContainer3.
            NEGHC = New NEGHistoriaClinica.General(idTabla, CInt(idTablaRel))
            SplitContainer3.Panel2Collapsed = False
            Select Case tablaRel.ToUpper
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub


#Region " Comprobar completitud de datos "

    ''' <summary>
    ''' Returns True when the current relation's tab may be saved. Relations without a case pass,
    ''' because validado starts as True.
    ''' </summary>
    Public Overrides Function validarDatosTab() As Boolean
        '*************************************************
        'Descripción:
        ' Comprueba si en los tab de mantenimiento están
        ' rellados los datos del tab que tenga un Groupbox
        ' con color de fondo,
        'Parámetros:
        ' - Ninguno
        'Devuelve:
        ' - Boolean
        '************************************************* 
        Dim validado As Boolean = True
        ' The message is this header plus one line per missing item gathered in aux, and it is
        ' shown only when a check fails.
        Dim datosAComprobar As String = "Para poder continuar debe completar la siguiente información: " & vbNewLine & vbNewLine
        Dim aux As String = ""

        Try
            Select Case tablaRel.ToUpper
                Case "HISANTECEDENTESPERSONAL"
                    ' Blank antecedent boxes are filled with " - " instead of failing the check,
                    ' so this relation always passes.
                    If txthisantecedentespersonal_2.Text = "" Then txthisantecedentespersonal_2.Text = " - "
                    If txthisantecedentespersonal_3.Text = "" Then txthisantecedentespersonal_3.Text = " - "
                    validado = True

                Case "HISTRATAMIENTOFARMACOLOGICO"

                    ' A treatment needs text in _5; any other empty field is accepted.
                    If txthistratamientofarmacologico_5.Text = "" Then
                        aux &= " - Medicamento " & vbNewLine
                        validado = False
                    End If


            End Select


            If validado = False Then MessageBox.Show(datosAComprobar & aux, "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return validado

        Catch ex As Exception
            ' After this catch the function reaches End Function without a Return, so it yields
            ' False, the Boolean default, and the save is treated as not validated.
            MessageBox.Show(ex.Message, "validarDatosTab", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Opens the generic search with the query "PBuscar_" &amp; Tag &amp; " 0, 0". For example, a
    ''' Tag of "X" gives "PBuscar_X 0, 0". The title is the button's tooltip, or "Buscar" when it
    ''' has none.
    ''' </summary>
    Private Sub BtnBuscarDiagCie10_medico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarDiagCie10_medico.Click
        Dim Herramienta As String = CType(sender, KryptonButton).Tag.ToString

        Dim titulo As String
        If ToolTip1.GetToolTip(CType(sender, KryptonButton)).ToString = "" Then
            titulo = "Buscar"
        Else
            titulo = ToolTip1.GetToolTip(CType(sender, KryptonButton)).ToString

        End If


        Dim Codigo As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Query, "PBuscar_" & BtnBuscarDiagCie10_medico.Tag.ToString & " 0, 0", titulo, tabla.ToString)
        Codigo.ShowDialog(Me)

        ' FilaADevolver is Nothing when the search returns no row, and then the fields keep their
        ' values. Result columns map out of order: 0 goes to _2, 2 to _6 and 1 to _7.
        If Not IsNothing(Codigo.FilaADevolver) Then
            txthisdiagnosticomedico_2.Text = Codigo.FilaADevolver(0).ToString
            txthisdiagnosticomedico_6.Text = Codigo.FilaADevolver(2).ToString
            txthisdiagnosticomedico_7.Text = Codigo.FilaADevolver(1).ToString
        End If
    End Sub

    Private Sub BtnBuscarEpisodioClinico_medico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_medico.Click
        Dim Herramienta As String = CType(sender, KryptonButton).Tag.ToString

        Dim titulo As String
        If ToolTip1.GetToolTip(CType(sender, KryptonButton)).ToString = "" Then
            titulo = "Buscar"
        Else
            titulo = ToolTip1.GetToolTip(CType(sender, KryptonButton)).ToString

        End If


        ' Same search as above, except that idTabla replaces the first 0 in the argument list.
        ' Columns 0 to 3 of the returned row go to _5, _8, _9 and _10 in order.
        Dim Codigo As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Query, "PBuscar_" & BtnBuscarEpisodioClinico_medico.Tag.ToString & " " & idTabla & ", 0", titulo, tabla.ToString)
        Codigo.ShowDialog(Me)

        If Not IsNothing(Codigo.FilaADevolver) Then
            txthisdiagnosticomedico_5.Text = Codigo.FilaADevolver(0).ToString
            txthisdiagnosticomedico_8.Text = Codigo.FilaADevolver(1).ToString
            txthisdiagnosticomedico_9.Text = Codigo.FilaADevolver(2).ToString
            txthisdiagnosticomedico_10.Text = Codigo.FilaADevolver(3).ToString
        End If
    End Sub


    ''' <summary>
    ''' Duplicates the selected pharmacological treatment under a new id and then ends the original.
    ''' It works only when tablaRel is the treatment relation.
    ''' </summary>
    Private Sub btnCopiarTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiarTratamiento.Click
        If tablaRel.ToUpper <> "HISTRATAMIENTOFARMACOLOGICO" Then
            MessageBox.Show("Para poder copiar un tratamiento farmacológico debe estar posicionado en la opción: Tratamiento Farmacológico", "Copiar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' This value becomes the primary key of the copy. It is taken before the user confirms, so
        ' it is computed even when the copy is declined.
        Dim idTratamiento As Integer = NegFicha.CalcularIdMaximo("HisTratamientoFarmacologico")

        Try
            Dim mensaje As String
            Dim sql As String

            mensaje = "Se va a realizar una copia del tratamiento seleccionado: " & vbNewLine & vbNewLine & _
                                "    - Medicamento: " & txthistratamientofarmacologico_6.Text & ". " & vbNewLine & _
                                "    - Descripción: " & txthistratamientofarmacologico_7.Text & ". " & vbNewLine & vbNewLine & _
                                "El tratamiento origen se finalizará." & vbNewLine & vbNewLine & "¿Desea continuar?."


            If MessageBox.Show(mensaje, "Copiar tratamiento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' INSERT ... SELECT copies every listed column of the row idTablaRel from the
                ' database, not from the form, so unsaved edits are not copied.
                sql = "INSERT INTO HISTRATAMIENTOFARMACOLOGICO (idHisTratamientoFarmacologico, idHistoriaClinica, idHisDiagnosticoMedico, DesDiagCIE10, " & _
                                "DesCodigoCIE10, idMedicamento, NombreMedicamento, DescripcionMedicamento, Unidades, Desayuno, CantDesayuno, Com, CantComida, " & _
                                "Mer, CantMerien, Cen, CantCena, Noc, CantNoch, TotalDia, FecInicio, FecFin, Cronico, Visado, FechaInicioVisado, FechaFinVisado, " & _
                                "FechaUltimoVisado, idHisEpisodioClinico, FechaIniEpisodioClinico, FechaFinEpisodioClinico, DescripcionEpisodioClinico, idTipPeriocidad, " & _
                                "FechaPrevistaFin, Observaciones, CFarmaco, FecReferencia) " & _
                            " SELECT " & idTratamiento & ", idHistoriaClinica, idHisDiagnosticoMedico, DesDiagCIE10, DesCodigoCIE10, idMedicamento, NombreMedicamento, " & _
                                "DescripcionMedicamento, Unidades, Desayuno, CantDesayuno, Com, CantComida, Mer, CantMerien, Cen, CantCena, Noc, CantNoch, TotalDia, " & _
                                "FecInicio, FecFin, Cronico, Visado, FechaInicioVisado, FechaFinVisado, FechaUltimoVisado, idHisEpisodioClinico, FechaIniEpisodioClinico, " & _
                                "FechaFinEpisodioClinico, DescripcionEpisodioClinico, idTipPeriocidad, FechaPrevistaFin, Observaciones, CFarmaco, FecReferencia " & _
                            " FROM  HisTratamientoFarmacologico WHERE IDHISTRATAMIENTOFARMACOLOGICO=" & idTablaRel

                ' The copy is inserted before the original is updated, so it keeps the original's
                ' Cronico and FecFin values.
                NegFicha.EjecutarSQL(sql)


                ' The date literal uses the yyyyMMdd form, which the server reads the same way
                ' whatever its day and month order.
                sql = "UPDATE HISTRATAMIENTOFARMACOLOGICO SET Cronico=0, FecFin='" & Date.Today.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "' WHERE IDHISTRATAMIENTOFARMACOLOGICO=" & idTablaRel
                ' The original row is made non-chronic and given today's date as its end date.
                NegFicha.EjecutarSQL(sql)


                RefrescarGrid()

                ' idTablaRel is switched to the copy's id before the grid moves and before
                ' editarRelacion runs, so the field holds the new record's id from this point on.
                idTablaRel = idTratamiento

                TDBGrid1.MoveLast()

                editarRelacion()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnCopiarTratamiento_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub CmTBtnImprimirHistoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirHistoria.Click
        ' Opens the print-history context menu at the mouse pointer; Cursor.Position is in screen
        ' coordinates, which Show expects.
        CmTBtnImprimirHistoria.Show(Cursor.Position)
    End Sub

End Class
