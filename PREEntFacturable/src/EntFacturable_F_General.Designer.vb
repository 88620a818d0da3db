<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents LabelEx17 As CLPLabel.LabelEx
    Friend WithEvents LabelEx16 As CLPLabel.LabelEx
    Friend WithEvents text_0 As CLPTextBox.TextBoxEx
    Friend WithEvents text_2 As CLPTextBox.TextBoxEx
    Friend WithEvents text_1 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CMCombo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbentanexo_6 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbentanexo_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtentanexo_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentanexo_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentanexo_7 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentanexo_3 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx19 As CLPLabel.LabelEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents LabelEx11 As CLPLabel.LabelEx
    Friend WithEvents lblIdentificador As CLPLabel.LabelEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents txtentanexo_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentanexo_0 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents LabelEx20 As CLPLabel.LabelEx
    Friend WithEvents LabelEx15 As CLPLabel.LabelEx
    Friend WithEvents LabelEx14 As CLPLabel.LabelEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents LabelEx13 As CLPLabel.LabelEx
    Friend WithEvents LabelEx12 As CLPLabel.LabelEx
    Friend WithEvents cmbentdomicilio_5 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbentdomicilio_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtentdomicilio_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_7 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_9 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_8 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdomicilio_3 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtentcontacto_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentcontacto_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentcontacto_4 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx21 As CLPLabel.LabelEx
    Friend WithEvents lblcontacto As CLPLabel.LabelEx
    Friend WithEvents LabelEx25 As CLPLabel.LabelEx
    Friend WithEvents cmbentcontacto_3 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtentcontacto_2 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtentbanco_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentbanco_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx22 As CLPLabel.LabelEx
    Friend WithEvents LabelEx23 As CLPLabel.LabelEx
    Friend WithEvents LabelEx24 As CLPLabel.LabelEx
    Friend WithEvents LabelEx30 As CLPLabel.LabelEx
    Friend WithEvents LabelEx29 As CLPLabel.LabelEx
    Friend WithEvents LabelEx28 As CLPLabel.LabelEx
    Friend WithEvents LabelEx31 As CLPLabel.LabelEx
    Friend WithEvents LabelEx26 As CLPLabel.LabelEx
    Friend WithEvents LabelEx27 As CLPLabel.LabelEx
    Friend WithEvents cmbentbanco_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtentbanco_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentbanco_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentbanco_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentbanco_3 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents cmbentcnffactura_4 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx18 As CLPLabel.LabelEx
    Friend WithEvents cmbentcnffactura_3 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx8 As CLPLabel.LabelEx
    Friend WithEvents cmbentcnffactura_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx7 As CLPLabel.LabelEx
    Friend WithEvents txtentcnffactura_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentcnffactura_0 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtrlentpac_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentpac_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx36 As CLPLabel.LabelEx
    Friend WithEvents LabelEx35 As CLPLabel.LabelEx
    Friend WithEvents paciente_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentpac_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx34 As CLPLabel.LabelEx
    Friend WithEvents LabelEx33 As CLPLabel.LabelEx
    Friend WithEvents txtrlentpac_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtrlentpac_3 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtrlentpac_2 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnPaciente As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UiTabPage7 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents BtnCntFacturable As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx10 As CLPLabel.LabelEx
    Friend WithEvents txtrlentcnt_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentcnt_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentcnt_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentcnt_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txtrlentcnt_2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx37 As CLPLabel.LabelEx
    Friend WithEvents LabelEx38 As CLPLabel.LabelEx
    Friend WithEvents chkentcnffactura_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_5 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_13 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_12 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_11 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_10 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_9 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_8 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentcnffactura_14 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkrlentpac_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents LabelEx39 As CLPLabel.LabelEx
    Friend WithEvents LabelEx32 As CLPLabel.LabelEx
    Friend WithEvents paciente_3 As CLPTextBox.TextBoxEx
    Friend WithEvents paciente_2 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnCnPago As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cnpago_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentanexo_10 As CLPTextBox.TextBoxEx
    Friend WithEvents cmbentanexo_9 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbentanexo_11 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbentanexo_8 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx42 As CLPLabel.LabelEx
    Friend WithEvents LabelEx41 As CLPLabel.LabelEx
    Friend WithEvents LabelEx43 As CLPLabel.LabelEx
    Friend WithEvents LabelEx40 As CLPLabel.LabelEx
    Friend WithEvents chkentdomicilio_10 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkentbanco_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents LabelEx44 As CLPLabel.LabelEx
    Friend WithEvents txtrlentcnt_4 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage8 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx46 As CLPLabel.LabelEx
    Friend WithEvents LabelEx47 As CLPLabel.LabelEx
    Friend WithEvents txtentdocumento_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdocumento_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtentdocumento_1 As CLPTextBox.TextBoxEx
    Friend WithEvents cmbentdocumento_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtentdocumento_4 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx45 As CLPLabel.LabelEx
    Friend WithEvents btnBuscarFichero As System.Windows.Forms.Button
    Friend WithEvents OFFichero As System.Windows.Forms.OpenFileDialog

    Private NGGeneral As NEGGeneral.General
    Private NGSQL As NEGFichas.General
    Private ultimoBoton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private validarCABECERA As Boolean

End Class
