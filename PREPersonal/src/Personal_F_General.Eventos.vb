' Event handlers for a personnel record form built on a generic record form. Most handlers rebuild
' the shared NGPersonal object from idTabla and idTablaRel before calling it. They then write the
' values it computes (age, day counts, an identity-document letter, bank defaults) back into the
' form's controls. Accept closes the form only after header validation passes, and the combo
' context menu opens a type-table editor, then reloads that combo. Each handler catches its own
' errors and shows them in an information message box titled with the handler's name instead of
' letting them propagate.
Imports NEGPersonal
Imports CLPComboBox
Imports PREHerramientaBuscar.BuscarAyuda
Imports PREFormTablaTipo

Partial Public Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' The form stays open when validarCABECERA returns False, so the user can correct the header
    ''' before leaving.
    ''' </summary>
    Private Sub TBtnAceptar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        If Me.validarCABECERA Then
            Me.Close()
        End If
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

#Region "Fichas por tabla"

    ''' <summary>
    ''' Sets defaults for a new related record. The controls reset depend on tablaRel, compared in
    ''' upper case, and tables not listed get no defaults.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click

        Try

            ' Rebuilt with the current related-table id so the checks below run against that
            ' table.
            NGPersonal = New General(Me.idTabla, idTablaRel)

            Select Case tablaRel.ToUpper

                Case "PERCFGAGECITA"
                    cmbpercfgagecita_2.SelectedValue = 0
                Case "PERBANCO"
                    txtperbanco_8.Text = cmbperbanco_2.SelectedItem(2)
                    ' The checkbox starts ticked exactly when ComprobarSiTieneCasillaActiva
                    ' returns False for tablaRel and tabla. The domicile case below follows the
                    ' same rule.
                    chkperbanco_7.Checked = Not NGPersonal.ComprobarSiTieneCasillaActiva(tablaRel, tabla)
                Case "PERDOMICILIO"
                    chkperdomicilio_6.Checked = Not NGPersonal.ComprobarSiTieneCasillaActiva(tablaRel, tabla)
                Case "PERHORARIO"
                    cmbperhorario_2.SelectedValue = 0
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' On load, NGPersonal is built with -1 as the related-table id and refreshes the stored ages
    ''' before the user works with the form.
    ''' </summary>
    Private Sub Personal_F_General_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            NGPersonal = New General(Me.idTabla, -1)
            NGPersonal.ActulizarEdadPersonal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Personal_F_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The ComboBoxEx that opened the menu supplies CbBuscarEntidad, which names the table and,
    ''' with the prefixes "id" and "des", its key and description columns. For example, entity X
    ''' gives idX and desX.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked

        Dim combo = New ComboBoxEx
        Dim idTCombo As String
        Dim desTCombo As String
        Dim sqlCondicion As String
        Dim BuscarEntidad As String

        BuscarEntidad = CType(CType(sender, ContextMenuStrip).SourceControl, ComboBoxEx).CbBuscarEntidad
        idTCombo = "id" & BuscarEntidad
        desTCombo = "des" & BuscarEntidad
        combo = CType(CType(sender, ContextMenuStrip).SourceControl, ComboBoxEx)
        sqlCondicion = "SELECT *  FROM " & BuscarEntidad & ""

        Select Case e.ClickedItem.Name
            Case "NuevoMenuItem"

                Dim frmTabla As New FormTablaTipo(BuscarEntidad, Me.Width, Me.Height, Me.Top)
                With frmTabla
                    .ShowInTaskbar = False
                    .Dock = DockStyle.Fill
                    .Owner = Me
                    ' The dialog is modal, so the reload below runs only after the editor closes
                    ' and picks up entries added there.
                    .ShowDialog()
                End With
                NegFicha.CargarCombo(BuscarEntidad, idTCombo, desTCombo, 0, combo, 0, 0)

        End Select
    End Sub

#End Region

    Private Sub cmbperbanco_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbperbanco_2.SelectedIndexChanged

        Try
            ' Changing the bank replaces this text with column 2 of the new item and empties the
            ' branch and the control digits, which belong to the old bank.
            txtperbanco_8.Text = cmbperbanco_2.SelectedItem(2)
            txtperbanco_9.Text = ""
            txtperbanco_10.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cmbperbanco_2_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The day count is inclusive. The +1 makes equal start and end dates give 1, and an end date
    ''' one day after the start give 2.
    ''' </summary>
    Private Sub txtperincidencia_3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtperincidencia_3.ValueChanged
        Try
            NGPersonal = New General(idTabla, idTablaRel)

            If txtperincidencia_3.Value.ToShortDateString <> "" Then
                ' Each date goes through ToShortDateString and CDate, which drops the time of day
                ' so only calendar days are counted.
                txtperincidencia_4.Text = NGPersonal.CalculoDiasEntreFechas(CDate(txtperincidencia_2.Value.ToShortDateString), CDate(txtperincidencia_3.Value.ToShortDateString)) + 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtperincidencia_3_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the end-date handler so a change to either date refreshes the count. This handler
    ''' calls NGPersonal as earlier handlers left it and does not rebuild it.
    ''' </summary>
    Private Sub txtperincidencia_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtperincidencia_2.ValueChanged
        Try
            If txtperincidencia_2.Value.ToShortDateString <> "" Then
                txtperincidencia_4.Text = NGPersonal.CalculoDiasEntreFechas(CDate(txtperincidencia_2.Value.ToShortDateString), CDate(txtperincidencia_3.Value.ToShortDateString)) + 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtperincidencia_2_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes txtperanexo_3 from the date chosen in txtperanexo_2 through CalcularEdad.
    ''' </summary>
    Private Sub txtperanexo_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtperanexo_2.ValueChanged
        Try
            NGPersonal = New General(idTabla, idTablaRel)

            If txtperanexo_3.Text = "" Then txtperanexo_3.Text = "0"
            txtperanexo_3.Text = NGPersonal.CalcularEdad(CDate(txtperanexo_2.Value.ToShortDateString)).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtpacanexo_2_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Applies only when the first column of the selected identity type is 1 or 2 and the number
    ''' has exactly 8 characters. In that case DevolverLetraDNI fills the letter field. Any other
    ''' type or length leaves the letter unchanged.
    ''' </summary>
    Private Sub txtperidentificacion_3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtperidentificacion_3.LostFocus
        Try
            NGPersonal = New General(idTabla, idTablaRel)

            If (cmbperidentificacion_2.SelectedItem(0) = 1) Or (cmbperidentificacion_2.SelectedItem(0) = 2) Then
                If txtperidentificacion_3.Text.ToString.Length = 8 Then
                    txtperidentificacion_4.Text = NGPersonal.DevolverLetraDNI(txtperidentificacion_3.Text.ToString)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtperidentificacion_3_LostFocus", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The same rule runs when the letter field loses focus, so a hand-typed letter is replaced by
    ''' the computed one whenever the number qualifies.
    ''' </summary>
    Private Sub txtperidentificacion_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtperidentificacion_4.LostFocus
        Try

            NGPersonal = New General(idTabla, idTablaRel)

            If (cmbperidentificacion_2.SelectedItem(0) = 1) Or (cmbperidentificacion_2.SelectedItem(0) = 2) Then
                If txtperidentificacion_3.Text.ToString.Length = 8 Then
                    txtperidentificacion_4.Text = NGPersonal.DevolverLetraDNI(txtperidentificacion_3.Text.ToString)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtperidentificacion_4_LostFocus", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
