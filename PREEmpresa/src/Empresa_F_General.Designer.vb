Partial Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Empresa_F_General))
        Me.text_0 = New CLPTextBox.TextBoxEx()
        Me.text_1 = New CLPTextBox.TextBoxEx()
        Me.text_2 = New CLPTextBox.TextBoxEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LabelEx41 = New CLPLabel.LabelEx()
        Me.chkempanexo_7 = New CLPCheckBox.CheckBoxEx()
        Me.chkempanexo_8 = New CLPCheckBox.CheckBoxEx()
        Me.LabelEx14 = New CLPLabel.LabelEx()
        Me.LabelEx13 = New CLPLabel.LabelEx()
        Me.LabelEx12 = New CLPLabel.LabelEx()
        Me.LabelEx11 = New CLPLabel.LabelEx()
        Me.LabelEx10 = New CLPLabel.LabelEx()
        Me.txtempanexo_4 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_6 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_5 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_2 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_3 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_0 = New CLPTextBox.TextBoxEx()
        Me.txtempanexo_1 = New CLPTextBox.TextBoxEx()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.chkempbanco_8 = New CLPCheckBox.CheckBoxEx()
        Me.cmbempbanco_9 = New CLPComboBox.ComboBoxEx()
        Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelEx8 = New CLPLabel.LabelEx()
        Me.LabelEx7 = New CLPLabel.LabelEx()
        Me.LabelEx6 = New CLPLabel.LabelEx()
        Me.LabelEx5 = New CLPLabel.LabelEx()
        Me.LabelEx4 = New CLPLabel.LabelEx()
        Me.LabelEx9 = New CLPLabel.LabelEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.txtempbanco_7 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_6 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_5 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_4 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_3 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_2 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_1 = New CLPTextBox.TextBoxEx()
        Me.txtempbanco_0 = New CLPTextBox.TextBoxEx()
        Me.LabelEx35 = New CLPLabel.LabelEx()
        Me.LabelEx34 = New CLPLabel.LabelEx()
        Me.LabelEx24 = New CLPLabel.LabelEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnLogo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LabelEx20 = New CLPLabel.LabelEx()
        Me.LabelEx19 = New CLPLabel.LabelEx()
        Me.LabelEx18 = New CLPLabel.LabelEx()
        Me.LabelEx17 = New CLPLabel.LabelEx()
        Me.LabelEx16 = New CLPLabel.LabelEx()
        Me.LabelEx15 = New CLPLabel.LabelEx()
        Me.chkempdireccion_6 = New CLPCheckBox.CheckBoxEx()
        Me.cmbempdireccion_8 = New CLPComboBox.ComboBoxEx()
        Me.cmbempdireccion_5 = New CLPComboBox.ComboBoxEx()
        Me.txtempdireccion_7 = New CLPTextBox.TextBoxEx()
        Me.txtempdireccion_4 = New CLPTextBox.TextBoxEx()
        Me.txtempdireccion_3 = New CLPTextBox.TextBoxEx()
        Me.txtempdireccion_2 = New CLPTextBox.TextBoxEx()
        Me.txtempdireccion_1 = New CLPTextBox.TextBoxEx()
        Me.txtempdireccion_0 = New CLPTextBox.TextBoxEx()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LabelEx23 = New CLPLabel.LabelEx()
        Me.LabelEx22 = New CLPLabel.LabelEx()
        Me.LabelEx21 = New CLPLabel.LabelEx()
        Me.chkempcontacto_5 = New CLPCheckBox.CheckBoxEx()
        Me.cmbempcontacto_2 = New CLPComboBox.ComboBoxEx()
        Me.txtempcontacto_4 = New CLPTextBox.TextBoxEx()
        Me.txtempcontacto_3 = New CLPTextBox.TextBoxEx()
        Me.txtempcontacto_1 = New CLPTextBox.TextBoxEx()
        Me.txtempcontacto_0 = New CLPTextBox.TextBoxEx()
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LabelEx33 = New CLPLabel.LabelEx()
        Me.LabelEx32 = New CLPLabel.LabelEx()
        Me.LabelEx31 = New CLPLabel.LabelEx()
        Me.LabelEx30 = New CLPLabel.LabelEx()
        Me.chkempsede_7 = New CLPCheckBox.CheckBoxEx()
        Me.chkempsede_6 = New CLPCheckBox.CheckBoxEx()
        Me.txtempsede_5 = New CLPTextBox.TextBoxEx()
        Me.txtempsede_4 = New CLPTextBox.TextBoxEx()
        Me.txtempsede_3 = New CLPTextBox.TextBoxEx()
        Me.txtempsede_2 = New CLPTextBox.TextBoxEx()
        Me.txtempsede_1 = New CLPTextBox.TextBoxEx()
        Me.txtempsede_0 = New CLPTextBox.TextBoxEx()
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage()
        Me.chkemplogo_3 = New CLPCheckBox.CheckBoxEx()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.txtemplogo_2 = New CLPTextBox.TextBoxEx()
        Me.txtemplogo_1 = New CLPTextBox.TextBoxEx()
        Me.txtemplogo_0 = New CLPTextBox.TextBoxEx()
        Me.UiTabPage7 = New Janus.Windows.UI.Tab.UITabPage()
        Me.BtnRuta2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BtnRuta = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx40 = New CLPLabel.LabelEx()
        Me.LabelEx29 = New CLPLabel.LabelEx()
        Me.LabelEx39 = New CLPLabel.LabelEx()
        Me.LabelEx28 = New CLPLabel.LabelEx()
        Me.LabelEx38 = New CLPLabel.LabelEx()
        Me.LabelEx27 = New CLPLabel.LabelEx()
        Me.LabelEx37 = New CLPLabel.LabelEx()
        Me.LabelEx26 = New CLPLabel.LabelEx()
        Me.LabelEx36 = New CLPLabel.LabelEx()
        Me.LabelEx25 = New CLPLabel.LabelEx()
        Me.txtempcontabilidad_11 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_6 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_10 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_9 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_5 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_8 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_4 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_3 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_7 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_2 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_1 = New CLPTextBox.TextBoxEx()
        Me.txtempcontabilidad_0 = New CLPTextBox.TextBoxEx()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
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
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.CMCombo.SuspendLayout()
        CType(Me.BtnLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage3.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        Me.UiTabPage6.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage7.SuspendLayout()
        CType(Me.BtnRuta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnRuta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_0)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.SplitterDistance = 350
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Size = New System.Drawing.Size(972, 350)
        '
        'TDBGrid1
        '
        Me.TDBGrid1.Images.Add(CType(resources.GetObject("TDBGrid1.Images"), System.Drawing.Image))
        Me.TDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGrid1.PreviewInfo.ZoomFactor = 75
        Me.TDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("TDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGrid1.Size = New System.Drawing.Size(768, 350)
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
        Me.JTab.Size = New System.Drawing.Size(972, 339)
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage7})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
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
        Me.btnCancelar.Location = New System.Drawing.Point(892, 310)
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
        Me.btnAceptar.Location = New System.Drawing.Point(823, 310)
        Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptar.StateNormal.Border.Rounding = 4
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'btnNuevaRela
        '
        Me.btnNuevaRela.Location = New System.Drawing.Point(741, 310)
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
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidVertical
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimir.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimir.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnImprimir.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnGuardar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnGuardar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnGuardar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnGuardar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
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
        Me.TBtnAvisos.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAvisos.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAvisos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StateNormal.Back.Image = CType(resources.GetObject("TBtnAvisos.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAvisos.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnAvisos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAvisos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StatePressed.Back.Image = CType(resources.GetObject("TBtnAvisos.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnAvisos.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Stretched
        Me.TBtnAvisos.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAvisos.Values.Text = "Avisos"
        '
        'TDBGridBTN
        '
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images1"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images2"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images3"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images4"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images5"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images6"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images7"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images8"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images9"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images10"), System.Drawing.Image))
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images11"), System.Drawing.Image))
        Me.TDBGridBTN.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridBTN.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridBTN.PreviewInfo.ZoomFactor = 75
        Me.TDBGridBTN.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridBTN.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridBTN.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridBTN.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridBTN.Size = New System.Drawing.Size(200, 350)
        Me.TDBGridBTN.PropBag = resources.GetString("TDBGridBTN.PropBag")
        '
        'text_0
        '
        Me.text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_0.CbBuscarEntidad = Nothing
        Me.text_0.CbBuscarPosicion = 0
        Me.text_0.CbDecimals = CType(2, Byte)
        Me.text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_0.CbEsRequerido = False
        Me.text_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.TextoGeneral
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Red
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(12, 18)
        Me.text_0.Name = "text_0"
        Me.text_0.ReadOnly = True
        Me.text_0.Size = New System.Drawing.Size(20, 20)
        Me.text_0.TabIndex = 0
        Me.text_0.Tag = "0"
        '
        'text_1
        '
        Me.text_1.BackColor = System.Drawing.Color.White
        Me.text_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_1.CbBuscarEntidad = Nothing
        Me.text_1.CbBuscarPosicion = 0
        Me.text_1.CbDecimals = CType(2, Byte)
        Me.text_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_1.CbEsRequerido = False
        Me.text_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.text_1.CbUserValues = Nothing
        Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_1.ForeColor = System.Drawing.Color.Black
        Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_1.Location = New System.Drawing.Point(8, 18)
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(250, 20)
        Me.text_1.TabIndex = 1
        Me.text_1.Tag = "1"
        '
        'text_2
        '
        Me.text_2.BackColor = System.Drawing.Color.White
        Me.text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_2.CbBuscarEntidad = Nothing
        Me.text_2.CbBuscarPosicion = 0
        Me.text_2.CbDecimals = CType(2, Byte)
        Me.text_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_2.CbEsRequerido = False
        Me.text_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.text_2.CbUserValues = Nothing
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColor = System.Drawing.Color.Black
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Location = New System.Drawing.Point(264, 18)
        Me.text_2.Name = "text_2"
        Me.text_2.Size = New System.Drawing.Size(300, 20)
        Me.text_2.TabIndex = 2
        Me.text_2.Tag = "2"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(5, 2)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx1.TabIndex = 3
        Me.LabelEx1.Text = "Nombre"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(261, 2)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx2.TabIndex = 4
        Me.LabelEx2.Text = "Razón Social"
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.LabelEx41)
        Me.UiTabPage1.Controls.Add(Me.chkempanexo_7)
        Me.UiTabPage1.Controls.Add(Me.chkempanexo_8)
        Me.UiTabPage1.Controls.Add(Me.LabelEx14)
        Me.UiTabPage1.Controls.Add(Me.LabelEx13)
        Me.UiTabPage1.Controls.Add(Me.LabelEx12)
        Me.UiTabPage1.Controls.Add(Me.LabelEx11)
        Me.UiTabPage1.Controls.Add(Me.LabelEx10)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_4)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_6)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_5)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_2)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_3)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_0)
        Me.UiTabPage1.Controls.Add(Me.txtempanexo_1)
        Me.UiTabPage1.Controls.Add(Me.ShapeContainer1)
        Me.UiTabPage1.Key = "empanexo"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(970, 316)
        Me.UiTabPage1.TabIndex = 6
        Me.UiTabPage1.Tag = "375"
        Me.UiTabPage1.Text = "Anexo"
        '
        'LabelEx41
        '
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(22, 127)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(267, 13)
        Me.LabelEx41.TabIndex = 204
        Me.LabelEx41.Text = "Cambio de estado al borrar en los circuitos de:"
        '
        'chkempanexo_7
        '
        Me.chkempanexo_7.BackColor = System.Drawing.Color.Transparent
        Me.chkempanexo_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkempanexo_7.Location = New System.Drawing.Point(66, 143)
        Me.chkempanexo_7.Name = "chkempanexo_7"
        Me.chkempanexo_7.Size = New System.Drawing.Size(107, 23)
        Me.chkempanexo_7.TabIndex = 202
        Me.chkempanexo_7.Tag = "7"
        Me.chkempanexo_7.Text = "Ventas"
        Me.chkempanexo_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkempanexo_8
        '
        Me.chkempanexo_8.BackColor = System.Drawing.Color.Transparent
        Me.chkempanexo_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkempanexo_8.Location = New System.Drawing.Point(184, 143)
        Me.chkempanexo_8.Name = "chkempanexo_8"
        Me.chkempanexo_8.Size = New System.Drawing.Size(120, 23)
        Me.chkempanexo_8.TabIndex = 201
        Me.chkempanexo_8.Tag = "8"
        Me.chkempanexo_8.Text = "Compras"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
