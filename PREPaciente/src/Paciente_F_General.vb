Imports PREFormTablaTipo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Paciente_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' Designer container for components; it is declared here and not used by the handlers below.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cnpago_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpacanexo_15 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnCnPago As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbpacanexo_14 As CLPComboBox.ComboBoxEx
    Friend WithEvents CMCombo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbpacanexo_16 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbpacanexo_13 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx39 As CLPLabel.LabelEx
    Friend WithEvents LabelEx38 As CLPLabel.LabelEx
    Friend WithEvents LabelEx37 As CLPLabel.LabelEx
    Friend WithEvents LabelEx32 As CLPLabel.LabelEx
    Friend WithEvents text_4 As CLPComboBox.ComboBoxEx
    Friend WithEvents chkpacdomicilio_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents btnimpetiquetas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkpacbanco_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents LabelEx24 As CLPLabel.LabelEx
    Friend WithEvents txtpacbanco_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpacbanco_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpacbanco_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpacbanco_3 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents chkrlentpac_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents BtnEntidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx36 As CLPLabel.LabelEx
    Friend WithEvents LabelEx35 As CLPLabel.LabelEx
    Friend WithEvents entfacturable_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentpac_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx34 As CLPLabel.LabelEx
    Friend WithEvents LabelEx33 As CLPLabel.LabelEx
    Friend WithEvents txtrlentpac_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtrlentpac_3 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtrlentpac_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentpac_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentpac_0 As CLPTextBox.TextBoxEx
    Friend WithEvents text_0 As CLPTextBox.TextBoxEx
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LabelEx40 As CLPLabel.LabelEx
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage

    ''' <summary>
    ''' Helpers created with the form and reused by every handler. NegGeneral opens the search
    ''' window. NegFicha reloads a combo after its list is edited. NGPersonal gives the identity
    ''' letter and the age.
    ''' </summary>
    Dim NegGeneral As New NEGGeneral.General
    Dim NegFicha As New NEGFichas.General
    Dim NGPersonal As New NEGPersonal.General(0, 0)

    ''' <summary>
    ''' Opens the search window for a table. The container handed to it depends on where the calling
    ''' button sits.
    ''' </summary>
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try
            ' The table name is stored before any window is built, so it is set even when the
            ' button's parent matches neither case.
            casoBusqueda = nombretabla
            Dim formBuscar As PREHerramientaBuscar.FRMBuscar
            ' A button inside a split panel gets SplitContainer2 and the extra True flag. A button
            ' on a tab page gets JTab.
            If TypeOf boton.Parent Is SplitterPanel Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, SplitContainer2, tablaRel, dtSeguridadUsuarioFicha, idUsuario, True, 0, Nothing)
            ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, JTab, tablaRel, dtSeguridadUsuarioFicha, idUsuario, 0, Nothing)
            Else
                ' Any other parent leaves no window, and Nothing is passed on to AbrirVentana.
                formBuscar = Nothing
            End If
            ' The form passes itself as the caller and marks the window as a search window.
            NegGeneral.AbrirVentana(formBuscar, Me, Global.NEGGeneral.General.tipoFormulario.busqueda)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Condición de pago y entidad facturable: la búsqueda de la tabla que nombra el Tag del botón.
    ''' </summary>
    Private Sub Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCnPago.Click, BtnEntidad.Click
        Try
            ' The button's Tag names the table. A button with no Tag makes ToString fail, and the
            ' catch below shows that as a message.
            LanzarVentanaBusqueda(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString, CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Busqueda_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' "Configurar Lista" del combo: mantiene su lista de valores y la vuelve a cargar.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked
        Dim combo As CLPComboBox.ComboBoxEx
        Dim tabla As String
        Dim tablaAbrir As FormTablaTipo
        Try
            ' SourceControl is the control the menu was opened on. If that control is not a
            ' ComboBoxEx, the cast fails and a message is shown.
            combo = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
            tabla = combo.CbBuscarEntidad
            Select Case e.ClickedItem.Name
                Case "NuevoMenuItem"
                    ' The list editor is sized and placed from this form and owned by it, so it
                    ' stays in front.
                    tablaAbrir = New FormTablaTipo(tabla, Me.Width, Me.Height, Me.Top)
                    tablaAbrir.ShowInTaskbar = False
                    tablaAbrir.Owner = Me
                    tablaAbrir.ShowDialog()
                    ' ShowDialog blocks, so the combo is reloaded only after the editor closes and
                    ' shows the edited rows. Columns are named from the table, so "TipBanco" loads
                    ' idTipBanco as value and desTipBanco as text.
                    NegFicha.CargarCombo(tabla, "id" & tabla, "des" & tabla, 0, combo, 0, 0)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' True cuando el tipo de identificador elegido es DNI o NIF (ids 1 y 2) y el número tiene 8 cifras.
    ''' </summary>
    Private Function EsDNIConLetra() As Boolean
        ' With no selection the function returns False early, so SelectedItem is never read as
        ' Nothing.
        If cmbpacanexo_4.SelectedIndex = -1 Then Return False
        ' Column 0 of the selected row is the type id. "12345678" passes the check, while
        ' "1234567" or any text with letters fails.
        Return (cmbpacanexo_4.SelectedItem(0) = 1 Or cmbpacanexo_4.SelectedItem(0) = 2) AndAlso txtpacanexo_5.Text.Trim.Length = 8 AndAlso IsNumeric(txtpacanexo_5.Text.Trim)
    End Function

    Private Sub txtpacanexo_5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpacanexo_5.Leave
        Try
            ' When the check fails, the letter box is left as the user typed it.
            If EsDNIConLetra() Then txtpacanexo_6.Text = NGPersonal.DevolverLetraDNI(txtpacanexo_5.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtpacanexo_5_Leave", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub txtpacanexo_6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpacanexo_6.Leave
        Try
            ' The letter is upper-cased first, so a lower-case entry is stored in capitals before
            ' it is compared.
            txtpacanexo_6.Text = txtpacanexo_6.Text.ToUpper
            ' A mismatch only warns. The typed letter is kept, and the user is not moved back to
            ' the box.
            If EsDNIConLetra() AndAlso txtpacanexo_6.Text <> NGPersonal.DevolverLetraDNI(txtpacanexo_5.Text) Then
                MessageBox.Show("La letra no corresponde al número de identificación " & txtpacanexo_5.Text & ": debe ser " & NGPersonal.DevolverLetraDNI(txtpacanexo_5.Text), "Letra del D.N.I.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtpacanexo_6_Leave", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub txtpacanexo_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpacanexo_2.ValueChanged
        Try
            ' The age is recomputed on every date change. The time part is dropped first, so only
            ' the calendar day counts.
            txtpacanexo_3.Text = NGPersonal.CalcularEdad(txtpacanexo_2.Value.Date).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtpacanexo_2_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnAceptar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' The form stays open when validarDatosCabecera returns False.
        If Me.validarDatosCabecera Then
            Me.Close()
        End If
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' El banco elegido da su código de entidad (columna 2 de TipBanco) a la cuenta.
    ''' </summary>
    Private Sub cmbpacbanco_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpacbanco_2.SelectedIndexChanged
        Try
            ' Column 2 of the selected bank row fills the entity code. Any error reading it is
            ' shown as a message, and the field keeps its previous text.
            txtpacbanco_3.Text = cmbpacbanco_2.SelectedItem(2).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cmbpacbanco_2_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Etiquetas del paciente; el informe se busca por la pestaña elegida en la ficha.
    ''' </summary>
    Private Sub btnimpetiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimpetiquetas.Click
        Try
            ' Column 2 of the grid's current row holds the configuration id. Val turns empty or
            ' non-numeric text into 0. frmEtiquetas then uses this value to find its CFGINFORME
            ' row, so with 0 it is likely to find none and print nothing.
            Dim idCfgCampoRel As Integer = Val(TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row))
            ' Arguments follow the frmEtiquetas constructor order: name, first surname, second
            ' surname, then the record id as text. The form then shows them as "surname1 surname2,
            ' name".
            Dim etiquetas As New frmEtiquetas(text_1.Text, text_2.Text, text_3.Text, CStr(idTabla), idCfgCampo, idCfgCampoRel)
            ' Opened modally with this form as owner, so the record cannot change while labels are
            ' being chosen.
            etiquetas.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnimpetiquetas_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
