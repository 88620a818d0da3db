Partial Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntFacturable_F_General))
    Me.LabelEx17 = New CLPLabel.LabelEx()
    Me.LabelEx16 = New CLPLabel.LabelEx()
    Me.text_0 = New CLPTextBox.TextBoxEx()
    Me.text_2 = New CLPTextBox.TextBoxEx()
    Me.text_1 = New CLPTextBox.TextBoxEx()
    Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
    Me.BtnCnPago = New ComponentFactory.Krypton.Toolkit.KryptonButton()
    Me.cnpago_1 = New CLPTextBox.TextBoxEx()
    Me.txtentanexo_10 = New CLPTextBox.TextBoxEx()
    Me.cmbentanexo_9 = New CLPComboBox.ComboBoxEx()
    Me.cmbentanexo_11 = New CLPComboBox.ComboBoxEx()
    Me.cmbentanexo_8 = New CLPComboBox.ComboBoxEx()
    Me.cmbentanexo_6 = New CLPComboBox.ComboBoxEx()
    Me.cmbentanexo_2 = New CLPComboBox.ComboBoxEx()
    Me.txtentanexo_4 = New CLPTextBox.TextBoxEx()
    Me.txtentanexo_5 = New CLPTextBox.TextBoxEx()
    Me.txtentanexo_7 = New CLPTextBox.TextBoxEx()
    Me.txtentanexo_3 = New CLPTextBox.TextBoxEx()
    Me.LabelEx19 = New CLPLabel.LabelEx()
    Me.LabelEx3 = New CLPLabel.LabelEx()
    Me.LabelEx42 = New CLPLabel.LabelEx()
    Me.LabelEx9 = New CLPLabel.LabelEx()
    Me.LabelEx41 = New CLPLabel.LabelEx()
    Me.LabelEx43 = New CLPLabel.LabelEx()
    Me.LabelEx11 = New CLPLabel.LabelEx()
    Me.LabelEx40 = New CLPLabel.LabelEx()
    Me.lblIdentificador = New CLPLabel.LabelEx()
    Me.LabelEx4 = New CLPLabel.LabelEx()
    Me.LabelEx2 = New CLPLabel.LabelEx()
    Me.txtentanexo_1 = New CLPTextBox.TextBoxEx()
    Me.txtentanexo_0 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
    Me.chkentdomicilio_10 = New CLPCheckBox.CheckBoxEx()
    Me.LabelEx5 = New CLPLabel.LabelEx()
    Me.LabelEx20 = New CLPLabel.LabelEx()
    Me.LabelEx15 = New CLPLabel.LabelEx()
    Me.LabelEx14 = New CLPLabel.LabelEx()
    Me.LabelEx6 = New CLPLabel.LabelEx()
    Me.LabelEx1 = New CLPLabel.LabelEx()
    Me.LabelEx13 = New CLPLabel.LabelEx()
    Me.LabelEx12 = New CLPLabel.LabelEx()
    Me.cmbentdomicilio_5 = New CLPComboBox.ComboBoxEx()
    Me.cmbentdomicilio_2 = New CLPComboBox.ComboBoxEx()
    Me.txtentdomicilio_1 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_0 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_7 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_6 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_4 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_9 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_8 = New CLPTextBox.TextBoxEx()
    Me.txtentdomicilio_3 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
    Me.txtentcontacto_4 = New CLPTextBox.TextBoxEx()
    Me.LabelEx21 = New CLPLabel.LabelEx()
    Me.lblcontacto = New CLPLabel.LabelEx()
    Me.LabelEx25 = New CLPLabel.LabelEx()
    Me.cmbentcontacto_3 = New CLPComboBox.ComboBoxEx()
    Me.txtentcontacto_2 = New CLPTextBox.TextBoxEx()
    Me.txtentcontacto_1 = New CLPTextBox.TextBoxEx()
    Me.txtentcontacto_0 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
    Me.chkentbanco_7 = New CLPCheckBox.CheckBoxEx()
    Me.LabelEx22 = New CLPLabel.LabelEx()
    Me.LabelEx23 = New CLPLabel.LabelEx()
    Me.LabelEx24 = New CLPLabel.LabelEx()
    Me.LabelEx30 = New CLPLabel.LabelEx()
    Me.LabelEx29 = New CLPLabel.LabelEx()
    Me.LabelEx28 = New CLPLabel.LabelEx()
    Me.LabelEx31 = New CLPLabel.LabelEx()
    Me.LabelEx26 = New CLPLabel.LabelEx()
    Me.LabelEx27 = New CLPLabel.LabelEx()
    Me.cmbentbanco_2 = New CLPComboBox.ComboBoxEx()
    Me.txtentbanco_5 = New CLPTextBox.TextBoxEx()
    Me.txtentbanco_6 = New CLPTextBox.TextBoxEx()
    Me.txtentbanco_4 = New CLPTextBox.TextBoxEx()
    Me.txtentbanco_3 = New CLPTextBox.TextBoxEx()
    Me.txtentbanco_1 = New CLPTextBox.TextBoxEx()
    Me.txtentbanco_0 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage()
    Me.chkentcnffactura_14 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_13 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_12 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_11 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_10 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_9 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_8 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_7 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_6 = New CLPCheckBox.CheckBoxEx()
    Me.chkentcnffactura_5 = New CLPCheckBox.CheckBoxEx()
    Me.cmbentcnffactura_4 = New CLPComboBox.ComboBoxEx()
    Me.LabelEx18 = New CLPLabel.LabelEx()
    Me.cmbentcnffactura_3 = New CLPComboBox.ComboBoxEx()
    Me.LabelEx8 = New CLPLabel.LabelEx()
    Me.cmbentcnffactura_2 = New CLPComboBox.ComboBoxEx()
    Me.LabelEx7 = New CLPLabel.LabelEx()
    Me.txtentcnffactura_1 = New CLPTextBox.TextBoxEx()
    Me.txtentcnffactura_0 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage()
    Me.chkrlentpac_6 = New CLPCheckBox.CheckBoxEx()
    Me.BtnPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton()
    Me.LabelEx39 = New CLPLabel.LabelEx()
    Me.LabelEx32 = New CLPLabel.LabelEx()
    Me.LabelEx36 = New CLPLabel.LabelEx()
    Me.LabelEx35 = New CLPLabel.LabelEx()
    Me.paciente_3 = New CLPTextBox.TextBoxEx()
    Me.paciente_2 = New CLPTextBox.TextBoxEx()
    Me.paciente_1 = New CLPTextBox.TextBoxEx()
    Me.txtrlentpac_5 = New CLPTextBox.TextBoxEx()
    Me.LabelEx34 = New CLPLabel.LabelEx()
    Me.LabelEx33 = New CLPLabel.LabelEx()
    Me.txtrlentpac_4 = New CLPDateTimePicker.DateTimePickerEx()
    Me.txtrlentpac_3 = New CLPDateTimePicker.DateTimePickerEx()
    Me.txtrlentpac_2 = New CLPTextBox.TextBoxEx()
    Me.txtrlentpac_1 = New CLPTextBox.TextBoxEx()
    Me.txtrlentpac_0 = New CLPTextBox.TextBoxEx()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.BtnCntFacturable = New ComponentFactory.Krypton.Toolkit.KryptonButton()
    Me.UiTabPage7 = New Janus.Windows.UI.Tab.UITabPage()
    Me.LabelEx38 = New CLPLabel.LabelEx()
    Me.LabelEx44 = New CLPLabel.LabelEx()
    Me.LabelEx37 = New CLPLabel.LabelEx()
    Me.LabelEx10 = New CLPLabel.LabelEx()
    Me.txtrlentcnt_4 = New CLPTextBox.TextBoxEx()
    Me.txtrlentcnt_3 = New CLPTextBox.TextBoxEx()
    Me.txtrlentcnt_5 = New CLPTextBox.TextBoxEx()
    Me.txtrlentcnt_2 = New CLPTextBox.TextBoxEx()
    Me.txtrlentcnt_1 = New CLPTextBox.TextBoxEx()
    Me.txtrlentcnt_0 = New CLPTextBox.TextBoxEx()
    Me.UiTabPage8 = New Janus.Windows.UI.Tab.UITabPage()
    Me.txtentdocumento_4 = New CLPTextBox.TextBoxEx()
    Me.LabelEx45 = New CLPLabel.LabelEx()
    Me.cmbentdocumento_2 = New CLPComboBox.ComboBoxEx()
    Me.txtentdocumento_3 = New CLPTextBox.TextBoxEx()
    Me.txtentdocumento_0 = New CLPTextBox.TextBoxEx()
    Me.txtentdocumento_1 = New CLPTextBox.TextBoxEx()
    Me.LabelEx46 = New CLPLabel.LabelEx()
    Me.LabelEx47 = New CLPLabel.LabelEx()
    Me.btnBuscarFichero = New System.Windows.Forms.Button()
    Me.OFFichero = New System.Windows.Forms.OpenFileDialog()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.SplitContainer2.Panel1.SuspendLayout()
    Me.SplitContainer2.Panel2.SuspendLayout()
    Me.SplitContainer2.SuspendLayout()
    Me.SplitContainer3.Panel1.SuspendLayout()
    Me.SplitContainer3.Panel2.SuspendLayout()
    Me.SplitContainer3.SuspendLayout()
    Me.SplitContainer4.Panel1.SuspendLayout()
    Me.SplitContainer4.Panel2.SuspendLayout()
    Me.SplitContainer4.SuspendLayout()
    CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.JTab.SuspendLayout()
    CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.KryptonPanelToolBarFicha.SuspendLayout()
    CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TBtnAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.CMCombo.SuspendLayout()
    Me.UiTabPage1.SuspendLayout()
    CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiTabPage2.SuspendLayout()
    Me.UiTabPage3.SuspendLayout()
    Me.UiTabPage4.SuspendLayout()
    Me.UiTabPage5.SuspendLayout()
    Me.UiTabPage6.SuspendLayout()
    CType(Me.BtnPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BtnCntFacturable, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiTabPage7.SuspendLayout()
    Me.UiTabPage8.SuspendLayout()
    Me.SuspendLayout()
    '
    'SplitContainer2.Panel1
    '
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx17)
    Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx16)
    Me.SplitContainer2.Panel1.Controls.Add(Me.text_2)
    Me.SplitContainer2.Panel1.Controls.Add(Me.text_1)
    Me.SplitContainer2.Panel1.Controls.Add(Me.text_0)
    '
    'SplitContainer3
    '
    Me.SplitContainer3.SplitterDistance = 214
    '
    'SplitContainer4
    '
    Me.SplitContainer4.Size = New System.Drawing.Size(972, 214)
    '
    'TDBGrid1
    '
    Me.TDBGrid1.Images.Add(CType(resources.GetObject("TDBGrid1.Images"), System.Drawing.Image))
    Me.TDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
    Me.TDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
    Me.TDBGrid1.PreviewInfo.ZoomFactor = 75.0R
    Me.TDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("TDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
    Me.TDBGrid1.Size = New System.Drawing.Size(768, 214)
    Me.TDBGrid1.PropBag = resources.GetString("TDBGrid1.PropBag")
    '
    'JTab
    '
    Me.JTab.Controls.Add(Me.UiTabPage1)
    Me.JTab.Controls.Add(Me.UiTabPage2)
    Me.JTab.Controls.Add(Me.UiTabPage3)
    Me.JTab.Controls.Add(Me.UiTabPage4)
    Me.JTab.Controls.Add(Me.UiTabPage5)
    Me.JTab.Controls.Add(Me.UiTabPage6)
    Me.JTab.Controls.Add(Me.UiTabPage7)
    Me.JTab.Controls.Add(Me.UiTabPage8)
    Me.JTab.Size = New System.Drawing.Size(972, 475)
    Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage7, Me.UiTabPage8})
    Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
    Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = CType(4, Janus.Windows.UI.BackgroundGradientMode)
    Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
    Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage8, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage7, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage6, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage5, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage4, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage3, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage2, 0)
    Me.JTab.Controls.SetChildIndex(Me.UiTabPage1, 0)
    Me.JTab.Controls.SetChildIndex(Me.btnNuevaRela, 0)
    Me.JTab.Controls.SetChildIndex(Me.btnAceptar, 0)
    Me.JTab.Controls.SetChildIndex(Me.btnCancelar, 0)
    '
    'btnCancelar
    '
    Me.btnCancelar.Location = New System.Drawing.Point(892, 445)
    Me.btnCancelar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
    Me.btnCancelar.StateNormal.Border.Rounding = 4
    Me.btnCancelar.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCancelar.Values.Text = "Cancelar"
    '
    'btnAceptar
    '
    Me.btnAceptar.Location = New System.Drawing.Point(823, 445)
    Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
    Me.btnAceptar.StateNormal.Border.Rounding = 4
    Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAceptar.Values.Text = "Aceptar"
    '
    'btnNuevaRela
    '
    Me.btnNuevaRela.Location = New System.Drawing.Point(741, 445)
    Me.btnNuevaRela.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
    Me.btnNuevaRela.StateNormal.Border.Rounding = 4
    Me.btnNuevaRela.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnNuevaRela.Values.Text = "Nuevo reg."
    '
    'KryptonPanelToolBarFicha
    '
    Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
    Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
    Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
    Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
    Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
    Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
    '
    'TBtnAceptar
    '
    Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnAceptar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAceptar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnAceptar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAceptar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnAceptar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAceptar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnAceptar.Values.Text = "Aceptar"
    '
    'TBtnEliminar
    '
    Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnEliminar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEliminar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnEliminar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEliminar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnEliminar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEliminar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnEliminar.Values.Text = "Eliminar"
    '
    'TBtnEditar
    '
    Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnEditar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEditar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnEditar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEditar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnEditar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnEditar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnEditar.Values.Text = "Modificar"
    '
    'TBtnNuevo
    '
    Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnNuevo.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnNuevo.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnNuevo.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnNuevo.Values.Text = "Nuevo"
    '
    'TBtnCerrar
    '
    Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnCerrar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnCerrar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnCerrar.Values.Text = "Cerrar"
    '
    'TBtnImprimirCuadricula
    '
    Me.TBtnImprimirCuadricula.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimirCuadricula.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimirCuadricula.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimirCuadricula.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnImprimirCuadricula.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateTracking.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimirCuadricula.Values.Text = "Herramientas"
    '
    'TBtnImprimir
    '
    Me.TBtnImprimir.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimir.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimir.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimir.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimir.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimir.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimir.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimir.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimir.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnImprimir.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnImprimir.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnImprimir.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimir.StateTracking.Back.Image"), System.Drawing.Image)
    Me.TBtnImprimir.Values.Text = "Imprimir"
    '
    'TBtnGuardar
    '
    Me.TBtnGuardar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnGuardar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnGuardar.StateCommon.Back.Image = CType(resources.GetObject("TBtnGuardar.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnGuardar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnGuardar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnGuardar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnGuardar.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardar.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnGuardar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnGuardar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnGuardar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnGuardar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnGuardar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnGuardar.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardar.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnGuardar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnGuardar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnGuardar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnGuardar.StateTracking.Back.Image = CType(resources.GetObject("TBtnGuardar.StateTracking.Back.Image"), System.Drawing.Image)
    Me.TBtnGuardar.Values.Text = "Guardar"
    '
    'TBtnAvisos
    '
    Me.TBtnAvisos.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAvisos.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAvisos.StateCommon.Back.Image = CType(resources.GetObject("TBtnAvisos.StateCommon.Back.Image"), System.Drawing.Image)
    Me.TBtnAvisos.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAvisos.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAvisos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnAvisos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
    Me.TBtnAvisos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAvisos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAvisos.StateNormal.Back.Image = CType(resources.GetObject("TBtnAvisos.StateNormal.Back.Image"), System.Drawing.Image)
    Me.TBtnAvisos.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAvisos.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAvisos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.TBtnAvisos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnAvisos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
    Me.TBtnAvisos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
    Me.TBtnAvisos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
    Me.TBtnAvisos.StatePressed.Back.Image = CType(resources.GetObject("TBtnAvisos.StatePressed.Back.Image"), System.Drawing.Image)
    Me.TBtnAvisos.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
    Me.TBtnAvisos.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.TBtnAvisos.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
    Me.TBtnAvisos.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
    Me.TBtnAvisos.Values.Text = "Avisos"
    '
    'TDBGridBTN
    '
    Me.TDBGridBTN.FetchRowStyles = False
    Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images"), System.Drawing.Image))
    Me.TDBGridBTN.PreviewInfo.Location = New System.Drawing.Point(0, 0)
    Me.TDBGridBTN.PreviewInfo.Size = New System.Drawing.Size(0, 0)
    Me.TDBGridBTN.PreviewInfo.ZoomFactor = 75.0R
    Me.TDBGridBTN.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridBTN.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
    Me.TDBGridBTN.RowDivider.Color = System.Drawing.Color.Transparent
    Me.TDBGridBTN.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
    Me.TDBGridBTN.Size = New System.Drawing.Size(200, 214)
    Me.TDBGridBTN.PropBag = resources.GetString("TDBGridBTN.PropBag")
    '
    'LabelEx17
    '
    Me.LabelEx17.AutoSize = True
    Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.LabelEx17.Location = New System.Drawing.Point(467, 1)
    Me.LabelEx17.Name = "LabelEx17"
    Me.LabelEx17.Size = New System.Drawing.Size(58, 13)
    Me.LabelEx17.TabIndex = 156
    Me.LabelEx17.Text = "Contacto"
    '
    'LabelEx16
    '
    Me.LabelEx16.AutoSize = True
    Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.LabelEx16.Location = New System.Drawing.Point(6, 1)
    Me.LabelEx16.Name = "LabelEx16"
    Me.LabelEx16.Size = New System.Drawing.Size(78, 13)
    Me.LabelEx16.TabIndex = 157
    Me.LabelEx16.Text = "Razón Social"
    '
    'text_0
    '
    Me.text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
    Me.text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
    Me.text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.text_0.CbBuscarEntidad = ""
    Me.text_0.CbBuscarPosicion = 0
    Me.text_0.CbDecimals = CType(2, Byte)
    Me.text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.text_0.CbEsRequerido = False
    Me.text_0.CbFormat = CLPTextBox.tbFormats.Ninguno
    Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
    Me.text_0.CbUserValues = Nothing
    Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.text_0.ForeColor = System.Drawing.Color.Red
    Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
    Me.text_0.Location = New System.Drawing.Point(24, 17)
    Me.text_0.Name = "text_0"
    Me.text_0.ReadOnly = True
    Me.text_0.Size = New System.Drawing.Size(30, 20)
    Me.text_0.TabIndex = 155
    Me.text_0.Tag = "0"
    '
    'text_2
    '
    Me.text_2.BackColor = System.Drawing.Color.White
    Me.text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
    Me.text_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.text_2.CbBuscarEntidad = "residente"
    Me.text_2.CbBuscarPosicion = 2
    Me.text_2.CbDecimals = CType(2, Byte)
    Me.text_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.text_2.CbEsRequerido = False
    Me.text_2.CbFormat = CLPTextBox.tbFormats.Ninguno
    Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
    Me.text_2.CbUserValues = Nothing
    Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.text_2.ForeColor = System.Drawing.Color.Black
    Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
    Me.text_2.Location = New System.Drawing.Point(470, 17)
    Me.text_2.Name = "text_2"
    Me.text_2.Size = New System.Drawing.Size(189, 20)
    Me.text_2.TabIndex = 1
    Me.text_2.Tag = "2"
    '
    'text_1
    '
    Me.text_1.BackColor = System.Drawing.Color.White
    Me.text_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
    Me.text_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.text_1.CbBuscarEntidad = "residente"
    Me.text_1.CbBuscarPosicion = 1
    Me.text_1.CbDecimals = CType(2, Byte)
    Me.text_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.text_1.CbEsRequerido = False
    Me.text_1.CbFormat = CLPTextBox.tbFormats.Ninguno
    Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
    Me.text_1.CbUserValues = Nothing
    Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    Me.text_1.ForeColor = System.Drawing.Color.Black
    Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
    Me.text_1.Location = New System.Drawing.Point(5, 17)
    Me.text_1.Name = "text_1"
    Me.text_1.Size = New System.Drawing.Size(459, 20)
    Me.text_1.TabIndex = 0
    Me.text_1.Tag = "1"
    '
    'CMCombo
    '
    Me.CMCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.CMCombo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoMenuItem})
    Me.CMCombo.Name = "CMCombo"
    Me.CMCombo.Size = New System.Drawing.Size(151, 26)
    '
    'NuevoMenuItem
    '
    Me.NuevoMenuItem.Image = CType(resources.GetObject("NuevoMenuItem.Image"), System.Drawing.Image)
    Me.NuevoMenuItem.Name = "NuevoMenuItem"
    Me.NuevoMenuItem.Size = New System.Drawing.Size(150, 22)
    Me.NuevoMenuItem.Text = "Configurar Lista"
    '
    'UiTabPage1
    '
    Me.UiTabPage1.Controls.Add(Me.BtnCnPago)
    Me.UiTabPage1.Controls.Add(Me.cnpago_1)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_10)
    Me.UiTabPage1.Controls.Add(Me.cmbentanexo_9)
    Me.UiTabPage1.Controls.Add(Me.cmbentanexo_11)
    Me.UiTabPage1.Controls.Add(Me.cmbentanexo_8)
    Me.UiTabPage1.Controls.Add(Me.cmbentanexo_6)
    Me.UiTabPage1.Controls.Add(Me.cmbentanexo_2)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_4)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_5)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_7)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_3)
    Me.UiTabPage1.Controls.Add(Me.LabelEx19)
    Me.UiTabPage1.Controls.Add(Me.LabelEx3)
    Me.UiTabPage1.Controls.Add(Me.LabelEx42)
    Me.UiTabPage1.Controls.Add(Me.LabelEx9)
    Me.UiTabPage1.Controls.Add(Me.LabelEx41)
    Me.UiTabPage1.Controls.Add(Me.LabelEx43)
    Me.UiTabPage1.Controls.Add(Me.LabelEx11)
    Me.UiTabPage1.Controls.Add(Me.LabelEx40)
    Me.UiTabPage1.Controls.Add(Me.lblIdentificador)
    Me.UiTabPage1.Controls.Add(Me.LabelEx4)
    Me.UiTabPage1.Controls.Add(Me.LabelEx2)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_1)
    Me.UiTabPage1.Controls.Add(Me.txtentanexo_0)
    Me.UiTabPage1.Key = "entanexo"
    Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
    Me.UiTabPage1.Name = "UiTabPage1"
    Me.UiTabPage1.Size = New System.Drawing.Size(970, 452)
    Me.UiTabPage1.TabIndex = 6
    Me.UiTabPage1.Tag = "310"
    Me.UiTabPage1.Text = "Anexo"
    '
    'BtnCnPago
    '
    Me.BtnCnPago.Location = New System.Drawing.Point(323, 58)
    Me.BtnCnPago.Name = "BtnCnPago"
    Me.BtnCnPago.Size = New System.Drawing.Size(29, 25)
    Me.BtnCnPago.StateCommon.Back.Image = CType(resources.GetObject("BtnCnPago.StateCommon.Back.Image"), System.Drawing.Image)
    Me.BtnCnPago.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.BtnCnPago.StateDisabled.Back.Image = CType(resources.GetObject("BtnCnPago.StateDisabled.Back.Image"), System.Drawing.Image)
    Me.BtnCnPago.StateNormal.Back.Image = CType(resources.GetObject("BtnCnPago.StateNormal.Back.Image"), System.Drawing.Image)
    Me.BtnCnPago.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
    Me.BtnCnPago.StatePressed.Back.Image = CType(resources.GetObject("BtnCnPago.StatePressed.Back.Image"), System.Drawing.Image)
    '
    Call InitializeComponentPart2()
    Call InitializeComponentPart3()
    Call InitializeComponentPart4()
    Call InitializeComponentPart5()
    '
    'EntFacturable_F_General
    '
    Me.ClientSize = New System.Drawing.Size(978, 550)
    Me.Name = "EntFacturable_F_General"
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    Me.SplitContainer2.Panel1.ResumeLayout(False)
    Me.SplitContainer2.Panel1.PerformLayout()
    Me.SplitContainer2.Panel2.ResumeLayout(False)
    Me.SplitContainer2.ResumeLayout(False)
    Me.SplitContainer3.Panel1.ResumeLayout(False)
    Me.SplitContainer3.Panel2.ResumeLayout(False)
    Me.SplitContainer3.ResumeLayout(False)
    Me.SplitContainer4.Panel1.ResumeLayout(False)
    Me.SplitContainer4.Panel2.ResumeLayout(False)
    Me.SplitContainer4.ResumeLayout(False)
    CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
    Me.KryptonPanelToolBarFicha.ResumeLayout(False)
    CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TBtnAvisos, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).EndInit()
    Me.CMCombo.ResumeLayout(False)
    Me.UiTabPage1.ResumeLayout(False)
    CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiTabPage2.ResumeLayout(False)
    Me.UiTabPage3.ResumeLayout(False)
    Me.UiTabPage4.ResumeLayout(False)
    Me.UiTabPage5.ResumeLayout(False)
    Me.UiTabPage6.ResumeLayout(False)
    CType(Me.BtnPaciente, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BtnCntFacturable, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiTabPage7.ResumeLayout(False)
    Me.UiTabPage8.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
