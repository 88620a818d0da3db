' Handles the buttons, context menus, search dialogs and check boxes for the pharmacological
' treatment tab of the clinical history form. The daily consumption in field 19 is computed from
' the five per-intake quantities in fields 10, 12, 14, 16 and 18. The projected end date in field
' 32 is then computed from field 8, that daily total, the third column of combo 31's selected item
' and the start date in field 20, which is why field 19 must be filled first. Search buttons open
' a modal search form and copy the returned row's columns into the tab's fields. The
' avisoFechaFinTratamiento flag is shared by the cancel button and the end-date picker so that the
' end-date warning is not repeated until a cancel resets it.
Imports CLPDateTimePicker
Imports CLPTextBox
Imports CLPComboBox
Imports CLPCheckBox
Imports CLPLabel

Imports System.Windows.Forms

Imports NEGFichas.NegFicha
Imports System.Math
Imports PREFormTablaAdvGrid
Imports NEGGeneralAdvGrid
Imports PREHerramientaBuscar.frmBuscar
Imports PREHerramientaBuscarAG
Imports PREFormTablaTipo
Imports PREFormAviso

Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

#Region "Botonera"
    ''' <summary>
    ''' Acts only when tablaRel, compared in upper case, is HISTRATAMIENTOFARMACOLOGICO; any other
    ''' relation table makes the click do nothing.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Select Case tablaRel.ToUpper
                Case "HISTRATAMIENTOFARMACOLOGICO"
                    ' Builds a new NEGHC for the current record and relation, so the calls below
                    ' work on this relation; if idTablaRel is not numeric the conversion throws
                    ' and the catch below reports it.
                    NEGHC = New NEGHistoriaClinica.General(idTabla, CType(idTablaRel, Integer))
                    ' VB's Or does not short-circuit, so the date comparison runs even when
                    ' estadoRelacion is 1. If either condition holds, the reference date is set to
                    ' the start date as a short date string.
                    If (CType(estadoRelacion, Integer) = 1 Or NEGHC.CompararFechasTratamientoFarmacologico) Then
                        Me.NEGHC.actualizarFechaRefTratamientoFarmacologico(txthistratamientofarmacologico_20.Value.ToShortDateString.ToString)
                    End If
                    ' When ComprobarTratamientoFarmacologico returns False, the relation is saved
                    ' through editarRelacion and the handler returns early. Before returning it
                    ' disables new relations, hides field 34 and re-enables the start date, and it
                    ' skips the consumption recalculation and the grid call below.
                    If ComprobarTratamientoFarmacologico() = False Then
                        editarRelacion()
                        Me.btnNuevaRela.Enabled = False
                        Me.txthistratamientofarmacologico_34.Visible = False
                        Me.txthistratamientofarmacologico_20.Enabled = True
                        Exit Sub
                    End If

                    ' Warns only when the end-date picker has its check ticked and is enabled.
                    ' Unlike the ValueChanged handler, this check ignores
                    ' avisoFechaFinTratamiento.
                    If Me.txthistratamientofarmacologico_21.Checked And Me.txthistratamientofarmacologico_21.Enabled Then
                        MessageBox.Show("Si define una fecha de final de tratamiento, se tendra en cuenta esta fecha y no la fecha prevista por el sistema", "Previsión de medicamentos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If
                    ' Unlike btnCalcularFecha, blank intake fields are not replaced by "0" before
                    ' this call.
                    Me.txthistratamientofarmacologico_19.Text = Me.NEGHC.CalcularConsumoDiario(Me.txthistratamientofarmacologico_10.Text, Me.txthistratamientofarmacologico_12.Text, Me.txthistratamientofarmacologico_14.Text, Me.txthistratamientofarmacologico_16.Text, Me.txthistratamientofarmacologico_18.Text)

                    ' Depends on field 19 from the line above. SelectedItem(2) reads the third
                    ' column of the combo's selected row.
                    Me.txthistratamientofarmacologico_32.Text = Me.NEGHC.CalcularFechaFinPrevista(Me.txthistratamientofarmacologico_8.Text, Me.txthistratamientofarmacologico_19.Text, Me.cmbhistratamientofarmacologico_31.SelectedItem(2), Me.txthistratamientofarmacologico_20.Text)

                    ' Stores the daily total that was just computed, so the stored value matches
                    ' field 19.
                    NEGHC.ActualizarTotalDiaTratamiento(Me.txthistratamientofarmacologico_19.Text)
                    ' Clears the user end date after saving, so the next edit starts from the
                    ' system-projected date.
                    Me.txthistratamientofarmacologico_21.Checked = False
                    Metodo_TDBGridBTN_Click("histratamientofarmacologico", "tratamiento farmacologico")
            End Select

        Catch ex As Exception
            ' Every error in the handler ends here as an information box titled with the handler
            ' name, and nothing is rethrown.
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            Select Case tablaRel.ToUpper
                Case "HISTRATAMIENTOFARMACOLOGICO"
                    ' Resetting the flag lets the end-date warning in
                    ' txthistratamientofarmacologico_21_ValueChanged show again on the next
                    ' change.
                    avisoFechaFinTratamiento = False
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnCancelar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCalcularFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcularFecha.Click
        Try

            ' Blank intake fields are written back as "0" before the calculation, and the user
            ' sees this change. For example, with only field 10 set to "2", the other four become
            ' "0" and the daily total is computed from 2, 0, 0, 0, 0.
            If Me.txthistratamientofarmacologico_10.Text = "" Then Me.txthistratamientofarmacologico_10.Text = "0"
            If Me.txthistratamientofarmacologico_12.Text = "" Then Me.txthistratamientofarmacologico_12.Text = "0"
            If Me.txthistratamientofarmacologico_14.Text = "" Then Me.txthistratamientofarmacologico_14.Text = "0"
            If Me.txthistratamientofarmacologico_16.Text = "" Then Me.txthistratamientofarmacologico_16.Text = "0"
            If Me.txthistratamientofarmacologico_18.Text = "" Then Me.txthistratamientofarmacologico_18.Text = "0"
            Me.txthistratamientofarmacologico_19.Text = Me.NEGHC.CalcularConsumoDiario(Me.txthistratamientofarmacologico_10.Text, Me.txthistratamientofarmacologico_12.Text, Me.txthistratamientofarmacologico_14.Text, Me.txthistratamientofarmacologico_16.Text, Me.txthistratamientofarmacologico_18.Text)

            ' Same projection as Accept, but it only fills field 32 and stores nothing through
            ' NEGHC.
            Me.txthistratamientofarmacologico_32.Text = Me.NEGHC.CalcularFechaFinPrevista(Me.txthistratamientofarmacologico_8.Text, Me.txthistratamientofarmacologico_19.Text, Me.cmbhistratamientofarmacologico_31.SelectedItem(2), Me.txthistratamientofarmacologico_20.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnCalcularFecha_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnNuevaRela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaRela.Click
        Try
            Select Case tablaRel.ToUpper

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnNuevaRela_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Donde sea"

    Private Sub BtnAvisos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAvisos.Click
        Try
            ' Opens the CMTest context menu at the mouse pointer's screen position.
            Me.CMTest.Show(System.Windows.Forms.Cursor.Position)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnAvisos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The menu is shared by combo boxes: SourceControl gives the combo that opened it. The key and
    ''' display field names are built by prefixing "id" and "des" to its CbBuscarEntidad, so an
    ''' entity "x" gives idx and desx.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked

        Dim combo As CLPComboBox.ComboBoxEx = New CLPComboBox.ComboBoxEx
        Dim SQL As String
        Dim campoVisual, campoCombo As String
        Dim tablaAbrir As FormTablaTipo
        Dim tabla As String
        Try
            ' If the menu was opened from a control that is not a ComboBoxEx, the cast throws and
            ' the catch shows the message.
            tabla = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad
            campoCombo = "id" & tabla
            campoVisual = "des" & tabla
            combo = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
            SQL = "SELECT *  FROM " + tabla + ""

            Select Case e.ClickedItem.Name
                Case "NuevoMenuItem"
                    ' "NuevoMenuItem" opens the table editor as a modal dialog sized from this
                    ' form. Because ShowDialog blocks, CargarCombo reloads the combo only after
                    ' the editor closes, so entries added there appear in the list.
                    tablaAbrir = New FormTablaTipo(tabla, Me.Width, Me.Height, Me.Top)
                    tablaAbrir.ShowInTaskbar = False
                    tablaAbrir.Dock = DockStyle.Fill
                    tablaAbrir.Owner = Me
                    tablaAbrir.ShowDialog()
                    Call CargarCombo(tabla, campoCombo, campoVisual, , combo, , )
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The button is stored in ultimoBoton before the search opens. Its Tag names the
            ' search; a button without a Tag throws in ToString and ends in the catch.
            ultimoBoton = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
            LanzarVentanaBusqueda(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString, CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Busqueda_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Tabs"

    ''' <summary>
    ''' Exceptions here, such as a button without a Tag, are not caught by this handler. The command
    ''' text is "PBuscar_" plus the Tag and " 0, 0", so a Tag "T" gives "PBuscar_T 0, 0".
    ''' </summary>
    Private Sub BtnBuscarMedicamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarMedicamento.Click
        Dim strPBuscar As String = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString
        Dim _Titulo As String = "Medicamentos"
        Dim _frmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Cargar_TODOS_CLIENTE, "PBuscar_" + Me.BtnBuscarMedicamento.Tag.ToString + " 0, 0", _Titulo, Me.tabla.ToString)
        _frmBuscar.ShowDialog(Me)
        ' Fields change only when the search form leaves a row in FilaADevolver. Columns 0 to 3 go
        ' to fields 5 to 8, and field 8 later feeds the end-date and visa calculations.
        If IsNothing(_frmBuscar.FilaADevolver) = False Then
            Me.txthistratamientofarmacologico_5.Text = _frmBuscar.FilaADevolver(0).ToString
            Me.txthistratamientofarmacologico_6.Text = _frmBuscar.FilaADevolver(1).ToString
            Me.txthistratamientofarmacologico_7.Text = _frmBuscar.FilaADevolver(2).ToString
            Me.txthistratamientofarmacologico_8.Text = _frmBuscar.FilaADevolver(3).ToString

        End If
    End Sub

    Private Sub BtnBuscarEpisodioClinico_tratamientofarmacologico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_tratamientofarmacologico.Click
        Try
            ' Fields 28 to 30 are pointed at the clinical episode entity with positions 1 to 3
            ' before searching. These settings stay in place after the dialog closes, even when
            ' nothing is chosen.
            Me.txthistratamientofarmacologico_30.CbBuscarEntidad = "hisepisodioclinico"
            Me.txthistratamientofarmacologico_28.CbBuscarEntidad = "hisepisodioclinico"
            Me.txthistratamientofarmacologico_29.CbBuscarEntidad = "hisepisodioclinico"
            Me.txthistratamientofarmacologico_28.CbBuscarPosicion = 1
            Me.txthistratamientofarmacologico_29.CbBuscarPosicion = 2
            Me.txthistratamientofarmacologico_30.CbBuscarPosicion = 3
            Dim strPBuscar As String = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString
            Dim _Titulo As String = "Episodio Clínico"
            ' The current record's idTabla is passed as the first argument of the search command,
            ' with 0 as the second.
            Dim _frmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Cargar_TODOS_CLIENTE, "PBuscar_" + Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag.ToString + " " & idTabla & ", 0", _Titulo, Me.tabla.ToString)
            _frmBuscar.ShowDialog(Me)
            If IsNothing(_frmBuscar.FilaADevolver) = False Then
                Me.txthistratamientofarmacologico_27.Text = _frmBuscar.FilaADevolver(0).ToString
                Me.txthistratamientofarmacologico_28.Text = _frmBuscar.FilaADevolver(1).ToString
                Me.txthistratamientofarmacologico_29.Text = _frmBuscar.FilaADevolver(2).ToString
                Me.txthistratamientofarmacologico_30.Text = _frmBuscar.FilaADevolver(3).ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEpisodioClinico_tratamientofarmacologico_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub Btnhisdiagnosticomedico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnhisdiagnosticomedico.Click
        Try
            ' Field 27 is cleared first, so it stays empty if the search returns no row, replacing
            ' any episode chosen before.
            Me.txthistratamientofarmacologico_27.Text = ""
            Me.txthistratamientofarmacologico_30.CbBuscarEntidad = "hisdiagnosticomedico"
            Me.txthistratamientofarmacologico_28.CbBuscarEntidad = "hisdiagnosticomedico"
            Me.txthistratamientofarmacologico_29.CbBuscarEntidad = "hisdiagnosticomedico"
            ' Positions 3 to 5 differ from the episode search's 1 to 3 because the diagnosis row
            ' has a different column layout.
            Me.txthistratamientofarmacologico_28.CbBuscarPosicion = 3
            Me.txthistratamientofarmacologico_29.CbBuscarPosicion = 4
            Me.txthistratamientofarmacologico_30.CbBuscarPosicion = 5
            Dim strPBuscar As String = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString
            Dim _Titulo As String = "C.I.E. 10"
            Dim _frmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Cargar_TODOS_CLIENTE, "PBuscar_" + Me.Btnhisdiagnosticomedico.Tag.ToString + " " & idTabla & ", 0", _Titulo, Me.tabla.ToString)
            _frmBuscar.ShowDialog(Me)
            If IsNothing(_frmBuscar.FilaADevolver) = False Then
                Me.txthistratamientofarmacologico_2.Text = _frmBuscar.FilaADevolver(0).ToString
                Me.txthistratamientofarmacologico_3.Text = _frmBuscar.FilaADevolver(1).ToString
                Me.txthistratamientofarmacologico_4.Text = _frmBuscar.FilaADevolver(2).ToString
                ' Column 7 goes to field 27 and columns 3 to 5 go to fields 28 to 30, so both the
                ' diagnosis and its episode come from one row.
                Me.txthistratamientofarmacologico_27.Text = _frmBuscar.FilaADevolver(7).ToString
                Me.txthistratamientofarmacologico_28.Text = _frmBuscar.FilaADevolver(3).ToString
                Me.txthistratamientofarmacologico_29.Text = _frmBuscar.FilaADevolver(4).ToString
                Me.txthistratamientofarmacologico_30.Text = _frmBuscar.FilaADevolver(5).ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Btnhisdiagnosticomedico_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

#Region "EventosTab"

    ''' <summary>
    ''' One handler serves seven check boxes and dispatches on the lower-cased control name. Each
    ''' intake box shows or hides its quantity field and label and sets the quantity to "0" in both
    ''' states. Unchecking also zeroes the daily total in field 19, which then stays 0 until one of
    ''' the calculations runs again.
    ''' </summary>
    Private Sub EventosCheckTratamientoFarmacologico(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkhistratamientofarmacologico_23.CheckedChanged, chkhistratamientofarmacologico_17.CheckedChanged, chkhistratamientofarmacologico_11.CheckedChanged, chkhistratamientofarmacologico_9.CheckedChanged, chkhistratamientofarmacologico_22.CheckedChanged, chkhistratamientofarmacologico_15.CheckedChanged, chkhistratamientofarmacologico_13.CheckedChanged
        Dim visible As Boolean = False
        Try
            visible = CType(sender, CLPCheckBox.CheckBoxEx).Checked

            Select Case CType(sender, CLPCheckBox.CheckBoxEx).Name.ToLower
                Case "chkhistratamientofarmacologico_9"
                    Me.txthistratamientofarmacologico_10.Visible = visible
                    Me.Label1.Visible = visible
                    If visible Then
                        Me.txthistratamientofarmacologico_10.Text = "0"
                    ElseIf Not (visible) Then
                        Me.txthistratamientofarmacologico_10.Text = "0"
                        Me.txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_11"
                    Me.txthistratamientofarmacologico_12.Visible = visible
                    Me.Label2.Visible = visible
                    If visible Then
                        Me.txthistratamientofarmacologico_12.Text = "0"
                    ElseIf Not (visible) Then
                        Me.txthistratamientofarmacologico_12.Text = "0"
                        Me.txthistratamientofarmacologico_19.Text = "0"
                    End If

                Case "chkhistratamientofarmacologico_13"
                    Me.txthistratamientofarmacologico_14.Visible = visible
                    Me.LabelMerienda.Visible = visible
                    If visible Then
                        Me.txthistratamientofarmacologico_14.Text = "0"
                    ElseIf Not (visible) Then
                        Me.txthistratamientofarmacologico_14.Text = "0"
                        Me.txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_15"
                    Me.txthistratamientofarmacologico_16.Visible = visible
                    Me.Label3.Visible = visible
                    If visible Then
                        Me.txthistratamientofarmacologico_16.Text = "0"
                    ElseIf Not visible Then
                        Me.txthistratamientofarmacologico_16.Text = "0"
                        Me.txthistratamientofarmacologico_19.Text = "0"
                    End If

                Case "chkhistratamientofarmacologico_17"
                    Me.txthistratamientofarmacologico_18.Visible = visible
                    Me.LabelAlAcostarse.Visible = visible
                    If visible Then
                        Me.txthistratamientofarmacologico_18.Text = "0"
                    ElseIf Not visible Then
                        Me.txthistratamientofarmacologico_18.Text = "0"
                        Me.txthistratamientofarmacologico_19.Text = "0"
                    End If

                ' Check box 23 controls the visa dates. With field 6 empty, blank fields 8 and 19
                ' get the Integer 0, which VB converts to the text "0".
                Case "chkhistratamientofarmacologico_23"
                    If Me.txthistratamientofarmacologico_6.Text = "" Then
                        If Me.txthistratamientofarmacologico_8.Text = "" Then Me.txthistratamientofarmacologico_8.Text = 0
                        If Me.txthistratamientofarmacologico_19.Text = "" Then Me.txthistratamientofarmacologico_19.Text = 0
                    End If
                    If visible Then
                        If Me.txthistratamientofarmacologico_8.Text = "" Then Me.txthistratamientofarmacologico_8.Text = 0
                        Me.txthistratamientofarmacologico_19.Text = Me.NEGHC.CalcularConsumoDiario(Me.txthistratamientofarmacologico_10.Text, Me.txthistratamientofarmacologico_12.Text, Me.txthistratamientofarmacologico_14.Text, Me.txthistratamientofarmacologico_16.Text, Me.txthistratamientofarmacologico_18.Text)
                        ' The visa end date in field 25 uses field 8, the new daily total, the
                        ' third column of combo 31's selected row and the visa start in field 24.
                        ' With no selection, SelectedIndex is -1, the indexer throws and the catch
                        ' reports it after field 19 has already changed.
                        Me.txthistratamientofarmacologico_25.Text = Me.NEGHC.CalcularFechaFinVisado(Me.txthistratamientofarmacologico_8.Text, Me.txthistratamientofarmacologico_19.Text, Me.cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), Me.txthistratamientofarmacologico_24.Text)

                    End If

                    ' When the box is checked, the visa pickers hide their own check box and are
                    ' forced checked, so they always carry a date. When it is unchecked, they are
                    ' unchecked and hidden.
                    Me.txthistratamientofarmacologico_24.ShowCheckBox = Not visible
                    Me.txthistratamientofarmacologico_25.ShowCheckBox = Not visible
                    Me.txthistratamientofarmacologico_24.Checked = visible
                    Me.txthistratamientofarmacologico_25.Checked = visible
                    Me.txthistratamientofarmacologico_24.Visible = visible
                    Me.txthistratamientofarmacologico_25.Visible = visible
                    Me.LabelVisadoFin.Visible = visible
                    Me.LabelVisadoIni.Visible = visible
                    ' Field 25 is computed again after the pickers are checked and shown, so the
                    ' calculated visa end date is their final value.
                    If visible Then Me.txthistratamientofarmacologico_25.Text = Me.NEGHC.CalcularFechaFinVisado(Me.txthistratamientofarmacologico_8.Text, Me.txthistratamientofarmacologico_19.Text, Me.cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), Me.txthistratamientofarmacologico_24.Text)


                ' A ticked box 22 hides the end-date picker and its label, and both become visible
                ' again when it is unticked. Setting Checked to False drops any user end date, so
                ' the system projection is used.
                Case "chkhistratamientofarmacologico_22"
                    Me.txthistratamientofarmacologico_21.Visible = Not visible
                    Me.LabelFechaFin.Visible = Not visible
                    Me.txthistratamientofarmacologico_21.Checked = False

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EventosCheckTratamientoFarmacologico", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub txthistratamientofarmacologico_21_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_21.ValueChanged
        Try
            ' The warning appears once: after it is shown, the flag stays True until btnCancelar
            ' resets it, so further date changes pass silently. It appears only while the picker
            ' is checked and enabled.
            If avisoFechaFinTratamiento = False Then
                If Me.txthistratamientofarmacologico_21.Checked And Me.txthistratamientofarmacologico_21.Enabled Then
                    MessageBox.Show(" Si define una fecha de final de tratamiento, esta fecha prevalecerá sobre la  fecha prevista por el sistema" & vbCrLf & " para el cálculo de solicitud de medicamentos", "Previsión de medicamentos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    avisoFechaFinTratamiento = True

                    e = Nothing
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_21_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
