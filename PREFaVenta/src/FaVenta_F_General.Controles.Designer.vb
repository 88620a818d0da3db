Partial Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    Friend WithEvents LabelEx37 As CLPLabel.LabelEx
    Friend WithEvents LabelEx49 As CLPLabel.LabelEx
    Friend WithEvents text_1 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx51 As CLPLabel.LabelEx
    Friend WithEvents LabelEx34 As CLPLabel.LabelEx
    Friend WithEvents LabelEx32 As CLPLabel.LabelEx
    Friend WithEvents LabelEx13 As CLPLabel.LabelEx
    Friend WithEvents LabelEx20 As CLPLabel.LabelEx
    Friend WithEvents text_9 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnEntidadFacturable As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx21 As CLPLabel.LabelEx
    Friend WithEvents text_3 As CLPTextBox.TextBoxEx
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents text_0 As CLPTextBox.TextBoxEx
    Friend WithEvents text_22 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarCfgContador As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx35 As CLPLabel.LabelEx
    Friend WithEvents cmbfaventalin_14 As CLPComboBox.ComboBoxEx
    Friend WithEvents text_14 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_8 As CLPTextBox.TextBoxEx
    Friend WithEvents text_19 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_6 As CLPTextBox.TextBoxEx
    Friend WithEvents text_12 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnCnPago As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents text_24 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnDiaPago As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx45 As CLPLabel.LabelEx
    Friend WithEvents CMTHerramientaBuscar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMTNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelEx47 As CLPLabel.LabelEx
    Friend WithEvents text_26 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBanco As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx26 As CLPLabel.LabelEx
    Friend WithEvents text_25 As CLPTextBox.TextBoxEx
    Friend WithEvents text_27 As CLPTextBox.TextBoxEx
    Friend WithEvents text_28 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx27 As CLPLabel.LabelEx
    Friend WithEvents text_2 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx50 As CLPLabel.LabelEx
    Friend WithEvents LabelEx53 As CLPLabel.LabelEx
    Friend WithEvents LabelEx54 As CLPLabel.LabelEx
    Friend WithEvents LabelEx55 As CLPLabel.LabelEx
    Friend WithEvents LabelEx56 As CLPLabel.LabelEx
    Friend WithEvents LabelEx57 As CLPLabel.LabelEx
    Friend WithEvents LabelEx65 As CLPLabel.LabelEx
    Friend WithEvents LabelEx64 As CLPLabel.LabelEx
    Friend WithEvents LabelEx58 As CLPLabel.LabelEx
    Friend WithEvents LabelEx63 As CLPLabel.LabelEx
    Friend WithEvents LabelEx59 As CLPLabel.LabelEx
    Friend WithEvents LabelEx60 As CLPLabel.LabelEx
    Friend WithEvents LabelEx61 As CLPLabel.LabelEx
    Friend WithEvents LabelEx62 As CLPLabel.LabelEx
    Friend WithEvents LabelEx71 As CLPLabel.LabelEx
    Friend WithEvents text_30 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx72 As CLPLabel.LabelEx
    Friend WithEvents LabelEx73 As CLPLabel.LabelEx
    Friend WithEvents text_31 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx70 As CLPLabel.LabelEx
    Friend WithEvents LabelEx68 As CLPLabel.LabelEx
    Friend WithEvents LabelEx69 As CLPLabel.LabelEx
    Friend WithEvents LabelEx67 As CLPLabel.LabelEx
    Friend WithEvents LabelEx66 As CLPLabel.LabelEx

    ' The controls InitializeComponent creates that had no field, the form's components and its Dispose.
    Friend WithEvents CMCombo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtfaventalin_12 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_7 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_9 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx24 As CLPLabel.LabelEx
    Friend WithEvents LabelEx17 As CLPLabel.LabelEx
    Friend WithEvents LabelEx15 As CLPLabel.LabelEx
    Friend WithEvents LabelEx22 As CLPLabel.LabelEx
    Friend WithEvents LabelEx23 As CLPLabel.LabelEx
    Friend WithEvents BtnCntFacturable As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx33 As CLPLabel.LabelEx
    Friend WithEvents txtfaventalin_13 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx25 As CLPLabel.LabelEx
    Friend WithEvents txtfaventalin_2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx36 As CLPLabel.LabelEx
    Friend WithEvents txtfaventalin_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventalin_11 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx30 As CLPLabel.LabelEx
    Friend WithEvents txtfaventatransporte_10 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_9 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_8 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_7 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventatransporte_1 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx28 As CLPLabel.LabelEx
    Friend WithEvents txtfaventatransporte_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx29 As CLPLabel.LabelEx
    Friend WithEvents LabelEx31 As CLPLabel.LabelEx
    Friend WithEvents LabelEx39 As CLPLabel.LabelEx
    Friend WithEvents LabelEx40 As CLPLabel.LabelEx
    Friend WithEvents LabelEx41 As CLPLabel.LabelEx
    Friend WithEvents LabelEx42 As CLPLabel.LabelEx
    Friend WithEvents LabelEx43 As CLPLabel.LabelEx
    Friend WithEvents LabelEx44 As CLPLabel.LabelEx
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents text_20 As CLPTextBox.TextBoxEx
    Friend WithEvents text_18 As CLPTextBox.TextBoxEx
    Friend WithEvents text_16 As CLPTextBox.TextBoxEx
    Friend WithEvents text_15 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx16 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents LabelEx11 As CLPLabel.LabelEx
    Friend WithEvents LabelEx19 As CLPLabel.LabelEx
    Friend WithEvents LabelEx8 As CLPLabel.LabelEx
    Friend WithEvents LabelEx12 As CLPLabel.LabelEx
    Friend WithEvents LabelEx46 As CLPLabel.LabelEx
    Friend WithEvents LabelEx38 As CLPLabel.LabelEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents txtclidomiciliofact_0 As CLPTextBox.TextBoxEx
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
