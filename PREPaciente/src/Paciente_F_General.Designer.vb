Partial Class Paciente_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Paciente_F_General))
        Me.LabelEx18 = New CLPLabel.LabelEx
        Me.LabelEx17 = New CLPLabel.LabelEx
        Me.LabelEx16 = New CLPLabel.LabelEx
        Me.text_3 = New CLPTextBox.TextBoxEx
        Me.text_2 = New CLPTextBox.TextBoxEx
        Me.text_1 = New CLPTextBox.TextBoxEx
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.cnpago_1 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_15 = New CLPTextBox.TextBoxEx
        Me.BtnCnPago = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cmbpacanexo_14 = New CLPComboBox.ComboBoxEx
        Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmbpacanexo_16 = New CLPComboBox.ComboBoxEx
        Me.cmbpacanexo_13 = New CLPComboBox.ComboBoxEx
        Me.cmbpacanexo_9 = New CLPComboBox.ComboBoxEx
        Me.cmbpacanexo_8 = New CLPComboBox.ComboBoxEx
        Me.cmbpacanexo_4 = New CLPComboBox.ComboBoxEx
        Me.txtpacanexo_6 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_7 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_11 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_12 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_10 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_5 = New CLPTextBox.TextBoxEx
        Me.LabelEx19 = New CLPLabel.LabelEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.LabelEx39 = New CLPLabel.LabelEx
        Me.LabelEx8 = New CLPLabel.LabelEx
        Me.LabelEx38 = New CLPLabel.LabelEx
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.LabelEx37 = New CLPLabel.LabelEx
        Me.LabelEx11 = New CLPLabel.LabelEx
        Me.LabelEx32 = New CLPLabel.LabelEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.LabelEx10 = New CLPLabel.LabelEx
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.txtpacanexo_2 = New CLPDateTimePicker.DateTimePickerEx
        Me.txtpacanexo_1 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_0 = New CLPTextBox.TextBoxEx
        Me.txtpacanexo_3 = New CLPTextBox.TextBoxEx
        Me.text_4 = New CLPComboBox.ComboBoxEx
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkpacdomicilio_7 = New CLPCheckBox.CheckBoxEx
        Me.LabelEx20 = New CLPLabel.LabelEx
        Me.LabelEx15 = New CLPLabel.LabelEx
        Me.LabelEx14 = New CLPLabel.LabelEx
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.cmbpacdomicilio_5 = New CLPComboBox.ComboBoxEx
        Me.cmbpacdomicilio_2 = New CLPComboBox.ComboBoxEx
        Me.txtpacdomicilio_1 = New CLPTextBox.TextBoxEx
        Me.txtpacdomicilio_0 = New CLPTextBox.TextBoxEx
        Me.txtpacdomicilio_6 = New CLPTextBox.TextBoxEx
        Me.txtpacdomicilio_4 = New CLPTextBox.TextBoxEx
        Me.txtpacdomicilio_3 = New CLPTextBox.TextBoxEx
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.btnimpetiquetas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtpaccontacto_4 = New CLPTextBox.TextBoxEx
        Me.LabelEx21 = New CLPLabel.LabelEx
        Me.lblcontacto = New CLPLabel.LabelEx
        Me.LabelEx25 = New CLPLabel.LabelEx
        Me.cmbpaccontacto_3 = New CLPComboBox.ComboBoxEx
        Me.txtpaccontacto_1 = New CLPTextBox.TextBoxEx
        Me.txtpaccontacto_0 = New CLPTextBox.TextBoxEx
        Me.txtpaccontacto_2 = New CLPTextBox.TextBoxEx
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkpacbanco_7 = New CLPCheckBox.CheckBoxEx
        Me.LabelEx22 = New CLPLabel.LabelEx
        Me.LabelEx23 = New CLPLabel.LabelEx
        Me.LabelEx24 = New CLPLabel.LabelEx
        Me.LabelEx30 = New CLPLabel.LabelEx
        Me.LabelEx29 = New CLPLabel.LabelEx
        Me.LabelEx28 = New CLPLabel.LabelEx
        Me.LabelEx31 = New CLPLabel.LabelEx
        Me.LabelEx26 = New CLPLabel.LabelEx
        Me.LabelEx27 = New CLPLabel.LabelEx
        Me.cmbpacbanco_2 = New CLPComboBox.ComboBoxEx
        Me.txtpacbanco_5 = New CLPTextBox.TextBoxEx
        Me.txtpacbanco_6 = New CLPTextBox.TextBoxEx
        Me.txtpacbanco_4 = New CLPTextBox.TextBoxEx
        Me.txtpacbanco_3 = New CLPTextBox.TextBoxEx
        Me.txtpacbanco_1 = New CLPTextBox.TextBoxEx
        Me.txtpacbanco_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkrlentpac_6 = New CLPCheckBox.CheckBoxEx
        Me.BtnEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx36 = New CLPLabel.LabelEx
        Me.LabelEx35 = New CLPLabel.LabelEx
        Me.entfacturable_1 = New CLPTextBox.TextBoxEx
        Me.txtrlentpac_5 = New CLPTextBox.TextBoxEx
        Me.LabelEx34 = New CLPLabel.LabelEx
        Me.LabelEx33 = New CLPLabel.LabelEx
        Me.txtrlentpac_4 = New CLPDateTimePicker.DateTimePickerEx
        Me.txtrlentpac_3 = New CLPDateTimePicker.DateTimePickerEx
        Me.txtrlentpac_2 = New CLPTextBox.TextBoxEx
        Me.txtrlentpac_1 = New CLPTextBox.TextBoxEx
        Me.txtrlentpac_0 = New CLPTextBox.TextBoxEx
        Me.text_0 = New CLPTextBox.TextBoxEx
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LabelEx40 = New CLPLabel.LabelEx
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage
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
        CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMCombo.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.btnimpetiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage4.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        CType(Me.BtnEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx40)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx18)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_0)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.SplitterDistance = 150
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Size = New System.Drawing.Size(972, 150)
        '
        'TDBGrid1
        '
        Me.TDBGrid1.Images.Add(CType(resources.GetObject("TDBGrid1.Images"), System.Drawing.Image))
        Me.TDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGrid1.PreviewInfo.ZoomFactor = 75
        Me.TDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("TDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGrid1.Size = New System.Drawing.Size(768, 150)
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
        Me.JTab.Size = New System.Drawing.Size(972, 539)
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.BackwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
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
        Me.btnCancelar.Location = New System.Drawing.Point(891, 511)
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
        Me.btnAceptar.Location = New System.Drawing.Point(822, 511)
        Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptar.StateNormal.Border.Rounding = 4
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'btnNuevaRela
        '
        Me.btnNuevaRela.Location = New System.Drawing.Point(740, 511)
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
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnGuardar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TBtnAvisos.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAvisos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StateNormal.Back.Image = CType(resources.GetObject("TBtnAvisos.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAvisos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAvisos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StatePressed.Back.Image = CType(resources.GetObject("TBtnAvisos.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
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
        Me.TDBGridBTN.PreviewInfo.ZoomFactor = 75
        Me.TDBGridBTN.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridBTN.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridBTN.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridBTN.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridBTN.Size = New System.Drawing.Size(200, 150)
        Me.TDBGridBTN.PropBag = resources.GetString("TDBGridBTN.PropBag")
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(398, 1)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx18.TabIndex = 150
        Me.LabelEx18.Text = "Apellido 2"
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(201, 1)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx17.TabIndex = 151
        Me.LabelEx17.Text = "Apellido 1"
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(6, 1)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx16.TabIndex = 152
        Me.LabelEx16.Text = "Nombre"
        '
        'text_3
        '
        Me.text_3.BackColor = System.Drawing.Color.White
        Me.text_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_3.CbBuscarEntidad = "residente"
        Me.text_3.CbBuscarPosicion = 3
        Me.text_3.CbDecimals = CType(2, Byte)
        Me.text_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_3.CbEsRequerido = False
        Me.text_3.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.text_3.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.text_3.CbUserValues = Nothing
        Me.text_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_3.ForeColor = System.Drawing.Color.Black
        Me.text_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_3.Location = New System.Drawing.Point(399, 17)
        Me.text_3.Name = "text_3"
        Me.text_3.Size = New System.Drawing.Size(189, 20)
        Me.text_3.TabIndex = 2
        Me.text_3.Tag = "3"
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
        Me.text_2.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.text_2.CbUserValues = Nothing
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColor = System.Drawing.Color.Black
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Location = New System.Drawing.Point(204, 17)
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
        Me.text_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.text_1.CbUserValues = Nothing
        Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_1.ForeColor = System.Drawing.Color.Black
        Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_1.Location = New System.Drawing.Point(11, 17)
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(189, 20)
        Me.text_1.TabIndex = 0
        Me.text_1.Tag = "1"
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.cnpago_1)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_15)
        Me.UiTabPage1.Controls.Add(Me.BtnCnPago)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_14)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_16)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_13)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_9)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_8)
        Me.UiTabPage1.Controls.Add(Me.cmbpacanexo_4)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_6)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_7)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_11)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_12)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_10)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_5)
        Me.UiTabPage1.Controls.Add(Me.LabelEx19)
        Me.UiTabPage1.Controls.Add(Me.LabelEx3)
        Me.UiTabPage1.Controls.Add(Me.LabelEx39)
        Me.UiTabPage1.Controls.Add(Me.LabelEx8)
        Me.UiTabPage1.Controls.Add(Me.LabelEx38)
        Me.UiTabPage1.Controls.Add(Me.LabelEx9)
        Me.UiTabPage1.Controls.Add(Me.LabelEx37)
        Me.UiTabPage1.Controls.Add(Me.LabelEx11)
        Me.UiTabPage1.Controls.Add(Me.LabelEx32)
        Me.UiTabPage1.Controls.Add(Me.LabelEx7)
        Me.UiTabPage1.Controls.Add(Me.LabelEx6)
        Me.UiTabPage1.Controls.Add(Me.LabelEx10)
        Me.UiTabPage1.Controls.Add(Me.LabelEx4)
        Me.UiTabPage1.Controls.Add(Me.LabelEx1)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.LabelEx5)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_2)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_1)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_0)
        Me.UiTabPage1.Controls.Add(Me.txtpacanexo_3)
        Me.UiTabPage1.Key = "pacanexo"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage1.TabIndex = 6
        Me.UiTabPage1.Tag = "295"
        Me.UiTabPage1.Text = "Anexo"
        '
        'cnpago_1
        '
        Me.cnpago_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cnpago_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cnpago_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cnpago_1.CbBuscarEntidad = "cnpago"
        Me.cnpago_1.CbBuscarPosicion = 1
        Me.cnpago_1.CbDecimals = CType(2, Byte)
        Me.cnpago_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.cnpago_1.CbEsRequerido = False
        Me.cnpago_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.cnpago_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.cnpago_1.CbUserValues = Nothing
        Me.cnpago_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cnpago_1.ForeColor = System.Drawing.Color.Red
        Me.cnpago_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.cnpago_1.Location = New System.Drawing.Point(363, 122)
        Me.cnpago_1.Name = "cnpago_1"
        Me.cnpago_1.ReadOnly = True
        Me.cnpago_1.Size = New System.Drawing.Size(115, 20)
        Me.cnpago_1.TabIndex = 3432461
        Me.cnpago_1.Tag = "17"
        '
        'txtpacanexo_15
        '
        Me.txtpacanexo_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_15.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_15.CbBuscarEntidad = "cnpago"
        Me.txtpacanexo_15.CbBuscarPosicion = 0
        Me.txtpacanexo_15.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_15.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_15.CbEsRequerido = False
        Me.txtpacanexo_15.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_15.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacanexo_15.CbUserValues = Nothing
        Me.txtpacanexo_15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_15.ForeColor = System.Drawing.Color.Red
        Me.txtpacanexo_15.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_15.Location = New System.Drawing.Point(372, 122)
        Me.txtpacanexo_15.Name = "txtpacanexo_15"
        Me.txtpacanexo_15.ReadOnly = True
        Me.txtpacanexo_15.Size = New System.Drawing.Size(58, 20)
        Me.txtpacanexo_15.TabIndex = 3432460
        Me.txtpacanexo_15.Tag = "15"
        '
        'BtnCnPago
        '
        Me.BtnCnPago.Location = New System.Drawing.Point(328, 119)
        Me.BtnCnPago.Name = "BtnCnPago"
        Me.BtnCnPago.Size = New System.Drawing.Size(29, 25)
        Me.BtnCnPago.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnCnPago.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnCnPago.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnCnPago.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnCnPago.TabIndex = 3432459
        Me.BtnCnPago.Tag = "cnpago"
        Me.ToolTip1.SetToolTip(Me.BtnCnPago, "Buscar Condición Pago")
        Me.BtnCnPago.Values.Text = ""
        '
        'cmbpacanexo_14
        '
        Me.cmbpacanexo_14.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_14.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_14.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_14.CbBuscarEntidad = "tipformapago"
        Me.cmbpacanexo_14.CbBuscarPosicion = 0
        Me.cmbpacanexo_14.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_14.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_14.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_14.FormattingEnabled = True
        Me.cmbpacanexo_14.Location = New System.Drawing.Point(147, 122)
        Me.cmbpacanexo_14.Name = "cmbpacanexo_14"
        Me.cmbpacanexo_14.Size = New System.Drawing.Size(175, 21)
        Me.cmbpacanexo_14.TabIndex = 9
        Me.cmbpacanexo_14.Tag = "14"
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
        'cmbpacanexo_16
        '
        Me.cmbpacanexo_16.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_16.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_16.CbBuscarEntidad = "tipdiapago"
        Me.cmbpacanexo_16.CbBuscarPosicion = 0
        Me.cmbpacanexo_16.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_16.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_16.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_16.FormattingEnabled = True
        Me.cmbpacanexo_16.Location = New System.Drawing.Point(484, 121)
        Me.cmbpacanexo_16.Name = "cmbpacanexo_16"
        Me.cmbpacanexo_16.Size = New System.Drawing.Size(129, 21)
        Me.cmbpacanexo_16.TabIndex = 10
        Me.cmbpacanexo_16.Tag = "16"
        '
        'cmbpacanexo_13
        '
        Me.cmbpacanexo_13.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_13.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_13.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_13.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_13.CbBuscarEntidad = "tipiva"
        Me.cmbpacanexo_13.CbBuscarPosicion = 0
        Me.cmbpacanexo_13.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_13.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_13.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_13.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_13.FormattingEnabled = True
        Me.cmbpacanexo_13.Location = New System.Drawing.Point(12, 122)
        Me.cmbpacanexo_13.Name = "cmbpacanexo_13"
        Me.cmbpacanexo_13.Size = New System.Drawing.Size(129, 21)
        Me.cmbpacanexo_13.TabIndex = 8
        Me.cmbpacanexo_13.Tag = "13"
        '
        'cmbpacanexo_9
        '
        Me.cmbpacanexo_9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_9.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_9.CbBuscarEntidad = "tippaciente"
        Me.cmbpacanexo_9.CbBuscarPosicion = 0
        Me.cmbpacanexo_9.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_9.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_9.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_9.FormattingEnabled = True
        Me.cmbpacanexo_9.Location = New System.Drawing.Point(12, 83)
        Me.cmbpacanexo_9.Name = "cmbpacanexo_9"
        Me.cmbpacanexo_9.Size = New System.Drawing.Size(129, 21)
        Me.cmbpacanexo_9.TabIndex = 5
        Me.cmbpacanexo_9.Tag = "9"
        '
        'cmbpacanexo_8
        '
        Me.cmbpacanexo_8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_8.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_8.CbBuscarEntidad = "tipsexo"
        Me.cmbpacanexo_8.CbBuscarPosicion = 0
        Me.cmbpacanexo_8.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_8.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_8.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_8.FormattingEnabled = True
        Me.cmbpacanexo_8.Location = New System.Drawing.Point(402, 45)
        Me.cmbpacanexo_8.Name = "cmbpacanexo_8"
        Me.cmbpacanexo_8.Size = New System.Drawing.Size(74, 21)
        Me.cmbpacanexo_8.TabIndex = 4
        Me.cmbpacanexo_8.Tag = "8"
        '
        'cmbpacanexo_4
        '
        Me.cmbpacanexo_4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacanexo_4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacanexo_4.BackColor = System.Drawing.Color.White
        Me.cmbpacanexo_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacanexo_4.CbBuscarEntidad = "tipidentificacion"
        Me.cmbpacanexo_4.CbBuscarPosicion = 0
        Me.cmbpacanexo_4.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacanexo_4.ContextMenuStrip = Me.CMCombo
        Me.cmbpacanexo_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacanexo_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacanexo_4.ForeColor = System.Drawing.Color.Black
        Me.cmbpacanexo_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacanexo_4.FormattingEnabled = True
        Me.cmbpacanexo_4.Location = New System.Drawing.Point(12, 44)
        Me.cmbpacanexo_4.Name = "cmbpacanexo_4"
        Me.cmbpacanexo_4.Size = New System.Drawing.Size(130, 21)
        Me.cmbpacanexo_4.TabIndex = 0
        Me.cmbpacanexo_4.Tag = "4"
        '
        'txtpacanexo_6
        '
        Me.txtpacanexo_6.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_6.CbBuscarEntidad = Nothing
        Me.txtpacanexo_6.CbBuscarPosicion = 0
        Me.txtpacanexo_6.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_6.CbEsRequerido = False
        Me.txtpacanexo_6.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtpacanexo_6.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_6.CbUserValues = Nothing
        Me.txtpacanexo_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_6.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_6.Location = New System.Drawing.Point(260, 45)
        Me.txtpacanexo_6.MaxLength = 1
        Me.txtpacanexo_6.Name = "txtpacanexo_6"
        Me.txtpacanexo_6.Size = New System.Drawing.Size(17, 20)
        Me.txtpacanexo_6.TabIndex = 2
        Me.txtpacanexo_6.Tag = "6"
        '
        'txtpacanexo_7
        '
        Me.txtpacanexo_7.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_7.CbBuscarEntidad = Nothing
        Me.txtpacanexo_7.CbBuscarPosicion = 0
        Me.txtpacanexo_7.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_7.CbEsRequerido = False
        Me.txtpacanexo_7.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_7.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_7.CbUserValues = Nothing
        Me.txtpacanexo_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_7.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_7.Location = New System.Drawing.Point(296, 45)
        Me.txtpacanexo_7.MaxLength = 20
        Me.txtpacanexo_7.Name = "txtpacanexo_7"
        Me.txtpacanexo_7.Size = New System.Drawing.Size(100, 20)
        Me.txtpacanexo_7.TabIndex = 3
        Me.txtpacanexo_7.Tag = "7"
        '
        'txtpacanexo_11
        '
        Me.txtpacanexo_11.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_11.CbBuscarEntidad = Nothing
        Me.txtpacanexo_11.CbBuscarPosicion = 0
        Me.txtpacanexo_11.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_11.CbEsRequerido = False
        Me.txtpacanexo_11.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_11.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_11.CbUserValues = Nothing
        Me.txtpacanexo_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_11.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_11.Location = New System.Drawing.Point(266, 84)
        Me.txtpacanexo_11.MaxLength = 20
        Me.txtpacanexo_11.Name = "txtpacanexo_11"
        Me.txtpacanexo_11.Size = New System.Drawing.Size(113, 20)
        Me.txtpacanexo_11.TabIndex = 7
        Me.txtpacanexo_11.Tag = "11"
        Me.txtpacanexo_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacanexo_12
        '
        Me.txtpacanexo_12.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_12.CbBuscarEntidad = Nothing
        Me.txtpacanexo_12.CbBuscarPosicion = 0
        Me.txtpacanexo_12.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_12.CbEsRequerido = False
        Me.txtpacanexo_12.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_12.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_12.CbUserValues = Nothing
        Me.txtpacanexo_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_12.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_12.Location = New System.Drawing.Point(9, 160)
        Me.txtpacanexo_12.MaxLength = 20
        Me.txtpacanexo_12.Multiline = True
        Me.txtpacanexo_12.Name = "txtpacanexo_12"
        Me.txtpacanexo_12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpacanexo_12.Size = New System.Drawing.Size(463, 71)
        Me.txtpacanexo_12.TabIndex = 8
        Me.txtpacanexo_12.Tag = "12"
        '
        'txtpacanexo_10
        '
        Me.txtpacanexo_10.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_10.CbBuscarEntidad = Nothing
        Me.txtpacanexo_10.CbBuscarPosicion = 0
        Me.txtpacanexo_10.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_10.CbEsRequerido = False
        Me.txtpacanexo_10.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_10.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_10.CbUserValues = Nothing
        Me.txtpacanexo_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_10.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_10.Location = New System.Drawing.Point(147, 84)
        Me.txtpacanexo_10.MaxLength = 20
        Me.txtpacanexo_10.Name = "txtpacanexo_10"
        Me.txtpacanexo_10.Size = New System.Drawing.Size(113, 20)
        Me.txtpacanexo_10.TabIndex = 6
        Me.txtpacanexo_10.Tag = "10"
        Me.txtpacanexo_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacanexo_5
        '
        Me.txtpacanexo_5.BackColor = System.Drawing.Color.White
        Me.txtpacanexo_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_5.CbBuscarEntidad = Nothing
        Me.txtpacanexo_5.CbBuscarPosicion = 0
        Me.txtpacanexo_5.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_5.CbEsRequerido = False
        Me.txtpacanexo_5.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_5.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacanexo_5.CbUserValues = Nothing
        Me.txtpacanexo_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_5.ForeColor = System.Drawing.Color.Black
        Me.txtpacanexo_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_5.Location = New System.Drawing.Point(148, 45)
        Me.txtpacanexo_5.MaxLength = 10
        Me.txtpacanexo_5.Name = "txtpacanexo_5"
        Me.txtpacanexo_5.Size = New System.Drawing.Size(100, 20)
        Me.txtpacanexo_5.TabIndex = 1
        Me.txtpacanexo_5.Tag = "5"
        Me.txtpacanexo_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(249, 48)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx19.TabIndex = 3432428
        Me.LabelEx19.Text = "-"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(294, 30)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(100, 13)
        Me.LabelEx3.TabIndex = 3432426
        Me.LabelEx3.Text = "Cuenta Contable"
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(360, 107)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx39.TabIndex = 151
        Me.LabelEx39.Text = "Condición Pago"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(264, 68)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(35, 13)
        Me.LabelEx8.TabIndex = 3432426
        Me.LabelEx8.Text = "C.I.P."
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(143, 106)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx38.TabIndex = 151
        Me.LabelEx38.Text = "Forma Pago"
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(9, 144)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx9.TabIndex = 3432426
        Me.LabelEx9.Text = "Observaciones"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(480, 105)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx37.TabIndex = 151
        Me.LabelEx37.Text = "Día Pago"
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(251, 29)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(37, 13)
        Me.LabelEx11.TabIndex = 3432427
        Me.LabelEx11.Text = "Letra"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(8, 106)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(27, 13)
        Me.LabelEx32.TabIndex = 151
        Me.LabelEx32.Text = "IVA"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(145, 68)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(116, 13)
        Me.LabelEx7.TabIndex = 3432426
        Me.LabelEx7.Text = "Nº Seguridad Social"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(8, 67)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx6.TabIndex = 151
        Me.LabelEx6.Text = "Tipo Paciente"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(146, 29)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(80, 13)
        Me.LabelEx10.TabIndex = 3432426
        Me.LabelEx10.Text = "Identificador"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(399, 29)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(35, 13)
        Me.LabelEx4.TabIndex = 151
        Me.LabelEx4.Text = "Sexo"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(190, 7)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(43, 13)
        Me.LabelEx1.TabIndex = 151
        Me.LabelEx1.Text = "Edad : "
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(9, 28)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(107, 13)
        Me.LabelEx2.TabIndex = 151
        Me.LabelEx2.Text = "Tipo Identificador"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(9, 6)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(79, 13)
        Me.LabelEx5.TabIndex = 151
        Me.LabelEx5.Text = "Nacimiento : "
        '
        'txtpacanexo_2
        '
        Me.txtpacanexo_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtpacanexo_2.Location = New System.Drawing.Point(91, 2)
        Me.txtpacanexo_2.Name = "txtpacanexo_2"
        Me.txtpacanexo_2.Size = New System.Drawing.Size(96, 20)
        Me.txtpacanexo_2.TabIndex = 0
        Me.txtpacanexo_2.Tag = "2"
        '
        'txtpacanexo_1
        '
        Me.txtpacanexo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_1.CbBuscarEntidad = ""
        Me.txtpacanexo_1.CbBuscarPosicion = 0
        Me.txtpacanexo_1.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_1.CbEsRequerido = False
        Me.txtpacanexo_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacanexo_1.CbUserValues = Nothing
        Me.txtpacanexo_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_1.ForeColor = System.Drawing.Color.Red
        Me.txtpacanexo_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_1.Location = New System.Drawing.Point(138, 2)
        Me.txtpacanexo_1.Name = "txtpacanexo_1"
        Me.txtpacanexo_1.ReadOnly = True
        Me.txtpacanexo_1.Size = New System.Drawing.Size(30, 20)
        Me.txtpacanexo_1.TabIndex = 14922
        Me.txtpacanexo_1.Tag = "1"
        '
        'txtpacanexo_0
        '
        Me.txtpacanexo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_0.CbBuscarEntidad = ""
        Me.txtpacanexo_0.CbBuscarPosicion = 0
        Me.txtpacanexo_0.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_0.CbEsRequerido = False
        Me.txtpacanexo_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacanexo_0.CbUserValues = Nothing
        Me.txtpacanexo_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_0.ForeColor = System.Drawing.Color.Red
        Me.txtpacanexo_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_0.Location = New System.Drawing.Point(102, 2)
        Me.txtpacanexo_0.Name = "txtpacanexo_0"
        Me.txtpacanexo_0.ReadOnly = True
        Me.txtpacanexo_0.Size = New System.Drawing.Size(30, 20)
        Me.txtpacanexo_0.TabIndex = 22222
        Me.txtpacanexo_0.Tag = "0"
        '
        'txtpacanexo_3
        '
        Me.txtpacanexo_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacanexo_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacanexo_3.CbBuscarEntidad = "residente"
        Me.txtpacanexo_3.CbBuscarPosicion = 1
        Me.txtpacanexo_3.CbDecimals = CType(2, Byte)
        Me.txtpacanexo_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacanexo_3.CbEsRequerido = False
        Me.txtpacanexo_3.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacanexo_3.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacanexo_3.CbUserValues = Nothing
        Me.txtpacanexo_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacanexo_3.ForeColor = System.Drawing.Color.Red
        Me.txtpacanexo_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacanexo_3.Location = New System.Drawing.Point(234, 2)
        Me.txtpacanexo_3.Name = "txtpacanexo_3"
        Me.txtpacanexo_3.ReadOnly = True
        Me.txtpacanexo_3.Size = New System.Drawing.Size(43, 20)
        Me.txtpacanexo_3.TabIndex = 3432423
        Me.txtpacanexo_3.Tag = "3"
        '
        'text_4
        '
        Me.text_4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_4.BackColor = System.Drawing.Color.White
        Me.text_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_4.CbBuscarEntidad = "tipempresa"
        Me.text_4.CbBuscarPosicion = 0
        Me.text_4.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.text_4.ContextMenuStrip = Me.CMCombo
        Me.text_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_4.ForeColor = System.Drawing.Color.Black
        Me.text_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_4.FormattingEnabled = True
        Me.text_4.Location = New System.Drawing.Point(594, 16)
        Me.text_4.Name = "text_4"
        Me.text_4.Size = New System.Drawing.Size(261, 21)
        Me.text_4.TabIndex = 10
        Me.text_4.Tag = "4"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.chkpacdomicilio_7)
        Me.UiTabPage2.Controls.Add(Me.LabelEx20)
        Me.UiTabPage2.Controls.Add(Me.LabelEx15)
        Me.UiTabPage2.Controls.Add(Me.LabelEx14)
        Me.UiTabPage2.Controls.Add(Me.LabelEx13)
        Me.UiTabPage2.Controls.Add(Me.LabelEx12)
        Me.UiTabPage2.Controls.Add(Me.cmbpacdomicilio_5)
        Me.UiTabPage2.Controls.Add(Me.cmbpacdomicilio_2)
        Me.UiTabPage2.Controls.Add(Me.txtpacdomicilio_1)
        Me.UiTabPage2.Controls.Add(Me.txtpacdomicilio_0)
        Me.UiTabPage2.Controls.Add(Me.txtpacdomicilio_6)
        Me.UiTabPage2.Controls.Add(Me.txtpacdomicilio_4)
        Me.UiTabPage2.Controls.Add(Me.txtpacdomicilio_3)
        Me.UiTabPage2.Key = "pacdomicilio"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage2.TabIndex = 7
        Me.UiTabPage2.Tag = "425"
        Me.UiTabPage2.Text = "Domicilio"
        '
        'chkpacdomicilio_7
        '
        Me.chkpacdomicilio_7.BackColor = System.Drawing.Color.Transparent
        Me.chkpacdomicilio_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkpacdomicilio_7.Location = New System.Drawing.Point(656, 43)
        Me.chkpacdomicilio_7.Name = "chkpacdomicilio_7"
        Me.chkpacdomicilio_7.Size = New System.Drawing.Size(116, 23)
        Me.chkpacdomicilio_7.TabIndex = 5
        Me.chkpacdomicilio_7.Tag = "7"
        Me.chkpacdomicilio_7.Text = "Predeterminado"
        Me.chkpacdomicilio_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(591, 30)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(24, 13)
        Me.LabelEx20.TabIndex = 152
        Me.LabelEx20.Text = "C.P"
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(460, 30)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx15.TabIndex = 152
        Me.LabelEx15.Text = "Provincia"
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(321, 30)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx14.TabIndex = 152
        Me.LabelEx14.Text = "Población"
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(5, 30)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(58, 13)
        Me.LabelEx13.TabIndex = 152
        Me.LabelEx13.Text = "Domicilio"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(5, 8)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(85, 13)
        Me.LabelEx12.TabIndex = 152
        Me.LabelEx12.Text = "Tipo Domicilio"
        '
        'cmbpacdomicilio_5
        '
        Me.cmbpacdomicilio_5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacdomicilio_5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacdomicilio_5.BackColor = System.Drawing.Color.White
        Me.cmbpacdomicilio_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacdomicilio_5.CbBuscarEntidad = "tipprovincia"
        Me.cmbpacdomicilio_5.CbBuscarPosicion = 0
        Me.cmbpacdomicilio_5.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacdomicilio_5.ContextMenuStrip = Me.CMCombo
        Me.cmbpacdomicilio_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacdomicilio_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacdomicilio_5.ForeColor = System.Drawing.Color.Black
        Me.cmbpacdomicilio_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacdomicilio_5.FormattingEnabled = True
        Me.cmbpacdomicilio_5.Location = New System.Drawing.Point(463, 45)
        Me.cmbpacdomicilio_5.Name = "cmbpacdomicilio_5"
        Me.cmbpacdomicilio_5.Size = New System.Drawing.Size(124, 21)
        Me.cmbpacdomicilio_5.TabIndex = 3
        Me.cmbpacdomicilio_5.Tag = "5"
        '
        'cmbpacdomicilio_2
        '
        Me.cmbpacdomicilio_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacdomicilio_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacdomicilio_2.BackColor = System.Drawing.Color.White
        Me.cmbpacdomicilio_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacdomicilio_2.CbBuscarEntidad = "tipdomicilio"
        Me.cmbpacdomicilio_2.CbBuscarPosicion = 0
        Me.cmbpacdomicilio_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacdomicilio_2.ContextMenuStrip = Me.CMCombo
        Me.cmbpacdomicilio_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacdomicilio_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacdomicilio_2.ForeColor = System.Drawing.Color.Black
        Me.cmbpacdomicilio_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacdomicilio_2.FormattingEnabled = True
        Me.cmbpacdomicilio_2.Location = New System.Drawing.Point(96, 4)
        Me.cmbpacdomicilio_2.Name = "cmbpacdomicilio_2"
        Me.cmbpacdomicilio_2.Size = New System.Drawing.Size(178, 21)
        Me.cmbpacdomicilio_2.TabIndex = 0
        Me.cmbpacdomicilio_2.Tag = "2"
        '
        'txtpacdomicilio_1
        '
        Me.txtpacdomicilio_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacdomicilio_1.CbBuscarEntidad = ""
        Me.txtpacdomicilio_1.CbBuscarPosicion = 0
        Me.txtpacdomicilio_1.CbDecimals = CType(2, Byte)
        Me.txtpacdomicilio_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacdomicilio_1.CbEsRequerido = False
        Me.txtpacdomicilio_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacdomicilio_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacdomicilio_1.CbUserValues = Nothing
        Me.txtpacdomicilio_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacdomicilio_1.ForeColor = System.Drawing.Color.Red
        Me.txtpacdomicilio_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacdomicilio_1.Location = New System.Drawing.Point(129, 4)
        Me.txtpacdomicilio_1.Name = "txtpacdomicilio_1"
        Me.txtpacdomicilio_1.ReadOnly = True
        Me.txtpacdomicilio_1.Size = New System.Drawing.Size(30, 20)
        Me.txtpacdomicilio_1.TabIndex = 150
        Me.txtpacdomicilio_1.Tag = "1"
        '
        'txtpacdomicilio_0
        '
        Me.txtpacdomicilio_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacdomicilio_0.CbBuscarEntidad = ""
        Me.txtpacdomicilio_0.CbBuscarPosicion = 0
        Me.txtpacdomicilio_0.CbDecimals = CType(2, Byte)
        Me.txtpacdomicilio_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacdomicilio_0.CbEsRequerido = False
        Me.txtpacdomicilio_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacdomicilio_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacdomicilio_0.CbUserValues = Nothing
        Me.txtpacdomicilio_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacdomicilio_0.ForeColor = System.Drawing.Color.Red
        Me.txtpacdomicilio_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacdomicilio_0.Location = New System.Drawing.Point(96, 4)
        Me.txtpacdomicilio_0.Name = "txtpacdomicilio_0"
        Me.txtpacdomicilio_0.ReadOnly = True
        Me.txtpacdomicilio_0.Size = New System.Drawing.Size(30, 20)
        Me.txtpacdomicilio_0.TabIndex = 150
        Me.txtpacdomicilio_0.Tag = "0"
        '
        'txtpacdomicilio_6
        '
        Me.txtpacdomicilio_6.BackColor = System.Drawing.Color.White
        Me.txtpacdomicilio_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacdomicilio_6.CbBuscarEntidad = "residente"
        Me.txtpacdomicilio_6.CbBuscarPosicion = 2
        Me.txtpacdomicilio_6.CbDecimals = CType(2, Byte)
        Me.txtpacdomicilio_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacdomicilio_6.CbEsRequerido = False
        Me.txtpacdomicilio_6.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtpacdomicilio_6.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacdomicilio_6.CbUserValues = Nothing
        Me.txtpacdomicilio_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacdomicilio_6.ForeColor = System.Drawing.Color.Black
        Me.txtpacdomicilio_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacdomicilio_6.Location = New System.Drawing.Point(591, 46)
        Me.txtpacdomicilio_6.MaxLength = 5
        Me.txtpacdomicilio_6.Name = "txtpacdomicilio_6"
        Me.txtpacdomicilio_6.Size = New System.Drawing.Size(59, 20)
        Me.txtpacdomicilio_6.TabIndex = 4
        Me.txtpacdomicilio_6.Tag = "6"
        Me.txtpacdomicilio_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacdomicilio_4
        '
        Me.txtpacdomicilio_4.BackColor = System.Drawing.Color.White
        Me.txtpacdomicilio_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacdomicilio_4.CbBuscarEntidad = "residente"
        Me.txtpacdomicilio_4.CbBuscarPosicion = 2
        Me.txtpacdomicilio_4.CbDecimals = CType(2, Byte)
        Me.txtpacdomicilio_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacdomicilio_4.CbEsRequerido = False
        Me.txtpacdomicilio_4.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacdomicilio_4.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacdomicilio_4.CbUserValues = Nothing
        Me.txtpacdomicilio_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacdomicilio_4.ForeColor = System.Drawing.Color.Black
        Me.txtpacdomicilio_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacdomicilio_4.Location = New System.Drawing.Point(324, 46)
        Me.txtpacdomicilio_4.Name = "txtpacdomicilio_4"
        Me.txtpacdomicilio_4.Size = New System.Drawing.Size(135, 20)
        Me.txtpacdomicilio_4.TabIndex = 2
        Me.txtpacdomicilio_4.Tag = "4"
        '
        'txtpacdomicilio_3
        '
        Me.txtpacdomicilio_3.BackColor = System.Drawing.Color.White
        Me.txtpacdomicilio_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacdomicilio_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacdomicilio_3.CbBuscarEntidad = "residente"
        Me.txtpacdomicilio_3.CbBuscarPosicion = 2
        Me.txtpacdomicilio_3.CbDecimals = CType(2, Byte)
        Me.txtpacdomicilio_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacdomicilio_3.CbEsRequerido = False
        Me.txtpacdomicilio_3.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacdomicilio_3.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacdomicilio_3.CbUserValues = Nothing
        Me.txtpacdomicilio_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacdomicilio_3.ForeColor = System.Drawing.Color.Black
        Me.txtpacdomicilio_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacdomicilio_3.Location = New System.Drawing.Point(8, 46)
        Me.txtpacdomicilio_3.Name = "txtpacdomicilio_3"
        Me.txtpacdomicilio_3.Size = New System.Drawing.Size(314, 20)
        Me.txtpacdomicilio_3.TabIndex = 1
        Me.txtpacdomicilio_3.Tag = "3"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.btnimpetiquetas)
        Me.UiTabPage3.Controls.Add(Me.txtpaccontacto_4)
        Me.UiTabPage3.Controls.Add(Me.LabelEx21)
        Me.UiTabPage3.Controls.Add(Me.lblcontacto)
        Me.UiTabPage3.Controls.Add(Me.LabelEx25)
        Me.UiTabPage3.Controls.Add(Me.cmbpaccontacto_3)
        Me.UiTabPage3.Controls.Add(Me.txtpaccontacto_1)
        Me.UiTabPage3.Controls.Add(Me.txtpaccontacto_0)
        Me.UiTabPage3.Controls.Add(Me.txtpaccontacto_2)
        Me.UiTabPage3.Key = "paccontacto"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage3.TabIndex = 8
        Me.UiTabPage3.Tag = "375"
        Me.UiTabPage3.Text = "Contacto"
        '
        'btnimpetiquetas
        '
        Me.btnimpetiquetas.Location = New System.Drawing.Point(363, 19)
        Me.btnimpetiquetas.Name = "btnimpetiquetas"
        Me.btnimpetiquetas.Size = New System.Drawing.Size(104, 21)
        Me.btnimpetiquetas.TabIndex = 3432430
        Me.btnimpetiquetas.Values.Text = "Imprimir Etiquetas"
        '
        'txtpaccontacto_4
        '
        Me.txtpaccontacto_4.BackColor = System.Drawing.Color.White
        Me.txtpaccontacto_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpaccontacto_4.CbBuscarEntidad = Nothing
        Me.txtpaccontacto_4.CbBuscarPosicion = 0
        Me.txtpaccontacto_4.CbDecimals = CType(2, Byte)
        Me.txtpaccontacto_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpaccontacto_4.CbEsRequerido = False
        Me.txtpaccontacto_4.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpaccontacto_4.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpaccontacto_4.CbUserValues = Nothing
        Me.txtpaccontacto_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpaccontacto_4.ForeColor = System.Drawing.Color.Black
        Me.txtpaccontacto_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpaccontacto_4.Location = New System.Drawing.Point(8, 73)
        Me.txtpaccontacto_4.MaxLength = 20
        Me.txtpaccontacto_4.Multiline = True
        Me.txtpaccontacto_4.Name = "txtpaccontacto_4"
        Me.txtpaccontacto_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpaccontacto_4.Size = New System.Drawing.Size(463, 71)
        Me.txtpaccontacto_4.TabIndex = 2
        Me.txtpaccontacto_4.Tag = "4"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(8, 48)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx21.TabIndex = 3432428
        Me.LabelEx21.Text = "Observaciones"
        '
        'lblcontacto
        '
        Me.lblcontacto.AutoSize = True
        Me.lblcontacto.BackColor = System.Drawing.Color.Transparent
        Me.lblcontacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblcontacto.Location = New System.Drawing.Point(154, 3)
        Me.lblcontacto.Name = "lblcontacto"
        Me.lblcontacto.Size = New System.Drawing.Size(45, 13)
        Me.lblcontacto.TabIndex = 163
        Me.lblcontacto.Text = "Opcion"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(8, 3)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(85, 13)
        Me.LabelEx25.TabIndex = 162
        Me.LabelEx25.Text = "Tipo Contacto"
        '
        'cmbpaccontacto_3
        '
        Me.cmbpaccontacto_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpaccontacto_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpaccontacto_3.BackColor = System.Drawing.Color.White
        Me.cmbpaccontacto_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpaccontacto_3.CbBuscarEntidad = "tipcontacto"
        Me.cmbpaccontacto_3.CbBuscarPosicion = 0
        Me.cmbpaccontacto_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpaccontacto_3.ContextMenuStrip = Me.CMCombo
        Me.cmbpaccontacto_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpaccontacto_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpaccontacto_3.ForeColor = System.Drawing.Color.Black
        Me.cmbpaccontacto_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpaccontacto_3.FormattingEnabled = True
        Me.cmbpaccontacto_3.Location = New System.Drawing.Point(8, 20)
        Me.cmbpaccontacto_3.Name = "cmbpaccontacto_3"
        Me.cmbpaccontacto_3.Size = New System.Drawing.Size(142, 21)
        Me.cmbpaccontacto_3.TabIndex = 0
        Me.cmbpaccontacto_3.Tag = "3"
        '
        'txtpaccontacto_1
        '
        Me.txtpaccontacto_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpaccontacto_1.CbBuscarEntidad = ""
        Me.txtpaccontacto_1.CbBuscarPosicion = 0
        Me.txtpaccontacto_1.CbDecimals = CType(2, Byte)
        Me.txtpaccontacto_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpaccontacto_1.CbEsRequerido = False
        Me.txtpaccontacto_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpaccontacto_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpaccontacto_1.CbUserValues = Nothing
        Me.txtpaccontacto_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpaccontacto_1.ForeColor = System.Drawing.Color.Red
        Me.txtpaccontacto_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpaccontacto_1.Location = New System.Drawing.Point(11, 108)
        Me.txtpaccontacto_1.Name = "txtpaccontacto_1"
        Me.txtpaccontacto_1.ReadOnly = True
        Me.txtpaccontacto_1.Size = New System.Drawing.Size(30, 20)
        Me.txtpaccontacto_1.TabIndex = 234234
        Me.txtpaccontacto_1.Tag = "1"
        '
        'txtpaccontacto_0
        '
        Me.txtpaccontacto_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpaccontacto_0.CbBuscarEntidad = ""
        Me.txtpaccontacto_0.CbBuscarPosicion = 0
        Me.txtpaccontacto_0.CbDecimals = CType(2, Byte)
        Me.txtpaccontacto_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpaccontacto_0.CbEsRequerido = False
        Me.txtpaccontacto_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpaccontacto_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpaccontacto_0.CbUserValues = Nothing
        Me.txtpaccontacto_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpaccontacto_0.ForeColor = System.Drawing.Color.Red
        Me.txtpaccontacto_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpaccontacto_0.Location = New System.Drawing.Point(8, 82)
        Me.txtpaccontacto_0.Name = "txtpaccontacto_0"
        Me.txtpaccontacto_0.ReadOnly = True
        Me.txtpaccontacto_0.Size = New System.Drawing.Size(30, 20)
        Me.txtpaccontacto_0.TabIndex = 42344
        Me.txtpaccontacto_0.Tag = "0"
        '
        'txtpaccontacto_2
        '
        Me.txtpaccontacto_2.BackColor = System.Drawing.Color.White
        Me.txtpaccontacto_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpaccontacto_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpaccontacto_2.CbBuscarEntidad = "residente"
        Me.txtpaccontacto_2.CbBuscarPosicion = 2
        Me.txtpaccontacto_2.CbDecimals = CType(2, Byte)
        Me.txtpaccontacto_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpaccontacto_2.CbEsRequerido = False
        Me.txtpaccontacto_2.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpaccontacto_2.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpaccontacto_2.CbUserValues = Nothing
        Me.txtpaccontacto_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpaccontacto_2.ForeColor = System.Drawing.Color.Black
        Me.txtpaccontacto_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpaccontacto_2.Location = New System.Drawing.Point(156, 21)
        Me.txtpaccontacto_2.Name = "txtpaccontacto_2"
        Me.txtpaccontacto_2.Size = New System.Drawing.Size(191, 20)
        Me.txtpaccontacto_2.TabIndex = 1
        Me.txtpaccontacto_2.Tag = "2"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.chkpacbanco_7)
        Me.UiTabPage4.Controls.Add(Me.LabelEx22)
        Me.UiTabPage4.Controls.Add(Me.LabelEx23)
        Me.UiTabPage4.Controls.Add(Me.LabelEx24)
        Me.UiTabPage4.Controls.Add(Me.LabelEx30)
        Me.UiTabPage4.Controls.Add(Me.LabelEx29)
        Me.UiTabPage4.Controls.Add(Me.LabelEx28)
        Me.UiTabPage4.Controls.Add(Me.LabelEx31)
        Me.UiTabPage4.Controls.Add(Me.LabelEx26)
        Me.UiTabPage4.Controls.Add(Me.LabelEx27)
        Me.UiTabPage4.Controls.Add(Me.cmbpacbanco_2)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_5)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_6)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_4)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_3)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_1)
        Me.UiTabPage4.Controls.Add(Me.txtpacbanco_0)
        Me.UiTabPage4.Key = "pacbanco"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage4.TabIndex = 9
        Me.UiTabPage4.Tag = "430"
        Me.UiTabPage4.Text = "Banco"
        '
        'chkpacbanco_7
        '
        Me.chkpacbanco_7.BackColor = System.Drawing.Color.Transparent
        Me.chkpacbanco_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkpacbanco_7.Location = New System.Drawing.Point(498, 22)
        Me.chkpacbanco_7.Name = "chkpacbanco_7"
        Me.chkpacbanco_7.Size = New System.Drawing.Size(116, 23)
        Me.chkpacbanco_7.TabIndex = 4
        Me.chkpacbanco_7.Tag = "7"
        Me.chkpacbanco_7.Text = "Predeterminado"
        Me.chkpacbanco_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(350, 9)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(22, 13)
        Me.LabelEx22.TabIndex = 157
        Me.LabelEx22.Text = "DC"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(200, 9)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx23.TabIndex = 158
        Me.LabelEx23.Text = "Entidad"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(337, 30)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx24.TabIndex = 159
        Me.LabelEx24.Text = "-"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(378, 28)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx30.TabIndex = 159
        Me.LabelEx30.Text = "-"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(383, 28)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx29.TabIndex = 159
        Me.LabelEx29.Text = "-"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(264, 28)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx28.TabIndex = 159
        Me.LabelEx28.Text = "-"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(389, 9)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx31.TabIndex = 159
        Me.LabelEx31.Text = "Cuenta"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(273, 9)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(55, 13)
        Me.LabelEx26.TabIndex = 159
        Me.LabelEx26.Text = "Sucursal"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(3, 9)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx27.TabIndex = 160
        Me.LabelEx27.Text = "Banco"
        '
        'cmbpacbanco_2
        '
        Me.cmbpacbanco_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpacbanco_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpacbanco_2.BackColor = System.Drawing.Color.White
        Me.cmbpacbanco_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpacbanco_2.CbBuscarEntidad = "tipbanco"
        Me.cmbpacbanco_2.CbBuscarPosicion = 0
        Me.cmbpacbanco_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Letras
        Me.cmbpacbanco_2.ContextMenuStrip = Me.CMCombo
        Me.cmbpacbanco_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpacbanco_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpacbanco_2.ForeColor = System.Drawing.Color.Black
        Me.cmbpacbanco_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpacbanco_2.FormattingEnabled = True
        Me.cmbpacbanco_2.Location = New System.Drawing.Point(4, 25)
        Me.cmbpacbanco_2.Name = "cmbpacbanco_2"
        Me.cmbpacbanco_2.Size = New System.Drawing.Size(195, 21)
        Me.cmbpacbanco_2.TabIndex = 0
        Me.cmbpacbanco_2.Tag = "2"
        '
        'txtpacbanco_5
        '
        Me.txtpacbanco_5.BackColor = System.Drawing.Color.White
        Me.txtpacbanco_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_5.CbBuscarEntidad = "residente"
        Me.txtpacbanco_5.CbBuscarPosicion = 2
        Me.txtpacbanco_5.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_5.CbEsRequerido = False
        Me.txtpacbanco_5.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtpacbanco_5.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacbanco_5.CbUserValues = Nothing
        Me.txtpacbanco_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_5.ForeColor = System.Drawing.Color.Black
        Me.txtpacbanco_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_5.Location = New System.Drawing.Point(350, 26)
        Me.txtpacbanco_5.MaxLength = 2
        Me.txtpacbanco_5.Name = "txtpacbanco_5"
        Me.txtpacbanco_5.Size = New System.Drawing.Size(26, 20)
        Me.txtpacbanco_5.TabIndex = 2
        Me.txtpacbanco_5.Tag = "5"
        Me.txtpacbanco_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacbanco_6
        '
        Me.txtpacbanco_6.BackColor = System.Drawing.Color.White
        Me.txtpacbanco_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_6.CbBuscarEntidad = "residente"
        Me.txtpacbanco_6.CbBuscarPosicion = 2
        Me.txtpacbanco_6.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_6.CbEsRequerido = False
        Me.txtpacbanco_6.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacbanco_6.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacbanco_6.CbUserValues = Nothing
        Me.txtpacbanco_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_6.ForeColor = System.Drawing.Color.Black
        Me.txtpacbanco_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_6.Location = New System.Drawing.Point(396, 26)
        Me.txtpacbanco_6.MaxLength = 10
        Me.txtpacbanco_6.Name = "txtpacbanco_6"
        Me.txtpacbanco_6.Size = New System.Drawing.Size(96, 20)
        Me.txtpacbanco_6.TabIndex = 3
        Me.txtpacbanco_6.Tag = "6"
        Me.txtpacbanco_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacbanco_4
        '
        Me.txtpacbanco_4.BackColor = System.Drawing.Color.White
        Me.txtpacbanco_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_4.CbBuscarEntidad = "residente"
        Me.txtpacbanco_4.CbBuscarPosicion = 2
        Me.txtpacbanco_4.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_4.CbEsRequerido = False
        Me.txtpacbanco_4.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacbanco_4.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpacbanco_4.CbUserValues = Nothing
        Me.txtpacbanco_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_4.ForeColor = System.Drawing.Color.Black
        Me.txtpacbanco_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_4.Location = New System.Drawing.Point(276, 26)
        Me.txtpacbanco_4.MaxLength = 4
        Me.txtpacbanco_4.Name = "txtpacbanco_4"
        Me.txtpacbanco_4.Size = New System.Drawing.Size(59, 20)
        Me.txtpacbanco_4.TabIndex = 1
        Me.txtpacbanco_4.Tag = "4"
        Me.txtpacbanco_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacbanco_3
        '
        Me.txtpacbanco_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_3.CbBuscarEntidad = ""
        Me.txtpacbanco_3.CbBuscarPosicion = 0
        Me.txtpacbanco_3.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_3.CbEsRequerido = False
        Me.txtpacbanco_3.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtpacbanco_3.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacbanco_3.CbUserValues = Nothing
        Me.txtpacbanco_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_3.ForeColor = System.Drawing.Color.Red
        Me.txtpacbanco_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_3.Location = New System.Drawing.Point(203, 26)
        Me.txtpacbanco_3.MaxLength = 4
        Me.txtpacbanco_3.Name = "txtpacbanco_3"
        Me.txtpacbanco_3.ReadOnly = True
        Me.txtpacbanco_3.Size = New System.Drawing.Size(59, 20)
        Me.txtpacbanco_3.TabIndex = 34342
        Me.txtpacbanco_3.Tag = "3"
        Me.txtpacbanco_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpacbanco_1
        '
        Me.txtpacbanco_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_1.CbBuscarEntidad = ""
        Me.txtpacbanco_1.CbBuscarPosicion = 0
        Me.txtpacbanco_1.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_1.CbEsRequerido = False
        Me.txtpacbanco_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacbanco_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacbanco_1.CbUserValues = Nothing
        Me.txtpacbanco_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_1.ForeColor = System.Drawing.Color.Red
        Me.txtpacbanco_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_1.Location = New System.Drawing.Point(62, 25)
        Me.txtpacbanco_1.Name = "txtpacbanco_1"
        Me.txtpacbanco_1.ReadOnly = True
        Me.txtpacbanco_1.Size = New System.Drawing.Size(30, 20)
        Me.txtpacbanco_1.TabIndex = 332332
        Me.txtpacbanco_1.Tag = "1"
        '
        'txtpacbanco_0
        '
        Me.txtpacbanco_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpacbanco_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpacbanco_0.CbBuscarEntidad = ""
        Me.txtpacbanco_0.CbBuscarPosicion = 0
        Me.txtpacbanco_0.CbDecimals = CType(2, Byte)
        Me.txtpacbanco_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpacbanco_0.CbEsRequerido = False
        Me.txtpacbanco_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtpacbanco_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtpacbanco_0.CbUserValues = Nothing
        Me.txtpacbanco_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpacbanco_0.ForeColor = System.Drawing.Color.Red
        Me.txtpacbanco_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpacbanco_0.Location = New System.Drawing.Point(26, 25)
        Me.txtpacbanco_0.Name = "txtpacbanco_0"
        Me.txtpacbanco_0.ReadOnly = True
        Me.txtpacbanco_0.Size = New System.Drawing.Size(30, 20)
        Me.txtpacbanco_0.TabIndex = 323
        Me.txtpacbanco_0.Tag = "0"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.chkrlentpac_6)
        Me.UiTabPage5.Controls.Add(Me.BtnEntidad)
        Me.UiTabPage5.Controls.Add(Me.LabelEx36)
        Me.UiTabPage5.Controls.Add(Me.LabelEx35)
        Me.UiTabPage5.Controls.Add(Me.entfacturable_1)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_5)
        Me.UiTabPage5.Controls.Add(Me.LabelEx34)
        Me.UiTabPage5.Controls.Add(Me.LabelEx33)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_4)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_3)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_2)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_1)
        Me.UiTabPage5.Controls.Add(Me.txtrlentpac_0)
        Me.UiTabPage5.Key = "rlentpac"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage5.TabIndex = 10
        Me.UiTabPage5.Tag = "410"
        Me.UiTabPage5.Text = "Entidad"
        '
        'chkrlentpac_6
        '
        Me.chkrlentpac_6.BackColor = System.Drawing.Color.Transparent
        Me.chkrlentpac_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkrlentpac_6.Location = New System.Drawing.Point(601, 58)
        Me.chkrlentpac_6.Name = "chkrlentpac_6"
        Me.chkrlentpac_6.Size = New System.Drawing.Size(97, 23)
        Me.chkrlentpac_6.TabIndex = 3
        Me.chkrlentpac_6.Tag = "6"
        Me.chkrlentpac_6.Text = "Activo"
        Me.chkrlentpac_6.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnEntidad
        '
        Me.BtnEntidad.Location = New System.Drawing.Point(9, 56)
        Me.BtnEntidad.Name = "BtnEntidad"
        Me.BtnEntidad.Size = New System.Drawing.Size(29, 25)
        Me.BtnEntidad.StateCommon.Back.Image = CType(resources.GetObject("BtnEntidad.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnEntidad.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnEntidad.StateDisabled.Back.Image = CType(resources.GetObject("BtnEntidad.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnEntidad.StateNormal.Back.Image = CType(resources.GetObject("BtnEntidad.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnEntidad.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnEntidad.StatePressed.Back.Image = CType(resources.GetObject("BtnEntidad.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnEntidad.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnEntidad.StateTracking.Back.Image = CType(resources.GetObject("BtnEntidad.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnEntidad.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnEntidad.TabIndex = 3432458
        Me.BtnEntidad.Tag = "entfacturable"
        Me.ToolTip1.SetToolTip(Me.BtnEntidad, "Buscar Entidad Facturable")
        Me.BtnEntidad.Values.Text = ""
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(45, 46)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(112, 13)
        Me.LabelEx36.TabIndex = 3432456
        Me.LabelEx36.Text = "Entidad Facturable"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(403, 46)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx35.TabIndex = 3432457
        Me.LabelEx35.Text = "Tarjeta"
        '
        'entfacturable_1
        '
        Me.entfacturable_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entfacturable_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entfacturable_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.entfacturable_1.CbBuscarEntidad = "entfacturable"
        Me.entfacturable_1.CbBuscarPosicion = 1
        Me.entfacturable_1.CbDecimals = CType(2, Byte)
        Me.entfacturable_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.entfacturable_1.CbEsRequerido = False
        Me.entfacturable_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.entfacturable_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.entfacturable_1.CbUserValues = Nothing
        Me.entfacturable_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.entfacturable_1.ForeColor = System.Drawing.Color.Red
        Me.entfacturable_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.entfacturable_1.Location = New System.Drawing.Point(45, 61)
        Me.entfacturable_1.Name = "entfacturable_1"
        Me.entfacturable_1.ReadOnly = True
        Me.entfacturable_1.Size = New System.Drawing.Size(354, 20)
        Me.entfacturable_1.TabIndex = 3432455
        Me.entfacturable_1.Tag = "7"
        '
        'txtrlentpac_5
        '
        Me.txtrlentpac_5.BackColor = System.Drawing.Color.White
        Me.txtrlentpac_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_5.CbBuscarEntidad = "paciente"
        Me.txtrlentpac_5.CbBuscarPosicion = 2
        Me.txtrlentpac_5.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_5.CbEsRequerido = False
        Me.txtrlentpac_5.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtrlentpac_5.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtrlentpac_5.CbUserValues = Nothing
        Me.txtrlentpac_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_5.ForeColor = System.Drawing.Color.Black
        Me.txtrlentpac_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_5.Location = New System.Drawing.Point(405, 61)
        Me.txtrlentpac_5.Name = "txtrlentpac_5"
        Me.txtrlentpac_5.Size = New System.Drawing.Size(191, 20)
        Me.txtrlentpac_5.TabIndex = 2
        Me.txtrlentpac_5.Tag = "5"
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(163, 21)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(32, 13)
        Me.LabelEx34.TabIndex = 3432453
        Me.LabelEx34.Text = "Fin : "
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(12, 21)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx33.TabIndex = 3432454
        Me.LabelEx33.Text = "Inicio : "
        '
        'txtrlentpac_4
        '
        Me.txtrlentpac_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_4.Checked = False
        Me.txtrlentpac_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtrlentpac_4.Location = New System.Drawing.Point(194, 17)
        Me.txtrlentpac_4.Name = "txtrlentpac_4"
        Me.txtrlentpac_4.ShowCheckBox = True
        Me.txtrlentpac_4.Size = New System.Drawing.Size(109, 20)
        Me.txtrlentpac_4.TabIndex = 1
        Me.txtrlentpac_4.Tag = "4"
        '
        'txtrlentpac_3
        '
        Me.txtrlentpac_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtrlentpac_3.Location = New System.Drawing.Point(57, 17)
        Me.txtrlentpac_3.Name = "txtrlentpac_3"
        Me.txtrlentpac_3.Size = New System.Drawing.Size(96, 20)
        Me.txtrlentpac_3.TabIndex = 0
        Me.txtrlentpac_3.Tag = "3"
        '
        'txtrlentpac_2
        '
        Me.txtrlentpac_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_2.CbBuscarEntidad = "entfacturable"
        Me.txtrlentpac_2.CbBuscarPosicion = 0
        Me.txtrlentpac_2.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_2.CbEsRequerido = False
        Me.txtrlentpac_2.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtrlentpac_2.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtrlentpac_2.CbUserValues = Nothing
        Me.txtrlentpac_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_2.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_2.Location = New System.Drawing.Point(117, 61)
        Me.txtrlentpac_2.Name = "txtrlentpac_2"
        Me.txtrlentpac_2.ReadOnly = True
        Me.txtrlentpac_2.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_2.TabIndex = 3432451
        Me.txtrlentpac_2.Tag = "2"
        '
        'txtrlentpac_1
        '
        Me.txtrlentpac_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_1.CbBuscarEntidad = ""
        Me.txtrlentpac_1.CbBuscarPosicion = 0
        Me.txtrlentpac_1.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_1.CbEsRequerido = False
        Me.txtrlentpac_1.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtrlentpac_1.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtrlentpac_1.CbUserValues = Nothing
        Me.txtrlentpac_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_1.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_1.Location = New System.Drawing.Point(81, 61)
        Me.txtrlentpac_1.Name = "txtrlentpac_1"
        Me.txtrlentpac_1.ReadOnly = True
        Me.txtrlentpac_1.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_1.TabIndex = 3432452
        Me.txtrlentpac_1.Tag = "1"
        '
        'txtrlentpac_0
        '
        Me.txtrlentpac_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_0.CbBuscarEntidad = ""
        Me.txtrlentpac_0.CbBuscarPosicion = 0
        Me.txtrlentpac_0.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_0.CbEsRequerido = False
        Me.txtrlentpac_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.txtrlentpac_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.txtrlentpac_0.CbUserValues = Nothing
        Me.txtrlentpac_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_0.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_0.Location = New System.Drawing.Point(48, 61)
        Me.txtrlentpac_0.Name = "txtrlentpac_0"
        Me.txtrlentpac_0.ReadOnly = True
        Me.txtrlentpac_0.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_0.TabIndex = 3432450
        Me.txtrlentpac_0.Tag = "0"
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
        Me.text_0.CbFormat = CLPTextBox.tbFormats.Defecto
        Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.Defecto
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Red
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(315, 17)
        Me.text_0.Name = "text_0"
        Me.text_0.ReadOnly = True
        Me.text_0.Size = New System.Drawing.Size(30, 20)
        Me.text_0.TabIndex = 149
        Me.text_0.Tag = "0"
        '
        'RectangleShape9
        '
        Me.RectangleShape9.Location = New System.Drawing.Point(24, 11)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(144, 247)
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(591, 1)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx40.TabIndex = 153
        Me.LabelEx40.Text = "Empresa"
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Key = "paccitas"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(970, 516)
        Me.UiTabPage6.TabIndex = 11
        Me.UiTabPage6.Tag = "1000"
        Me.UiTabPage6.Text = "Consultas"
        '
        'Paciente_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Paciente_F_General"
        Me.Text = "Paciente_F_General"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.SplitContainer1, 0)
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
        Me.JTab.ResumeLayout(False)
        Me.JTab.PerformLayout()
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
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMCombo.ResumeLayout(False)
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        CType(Me.btnimpetiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        CType(Me.BtnEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
