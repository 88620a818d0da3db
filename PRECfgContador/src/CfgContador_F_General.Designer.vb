<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CfgContador_F_General
    Inherits PREFormFicha.FormFicha

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CfgContador_F_General))
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.txtcfgcontcampo_4 = New CLPCheckBox.CheckBoxEx()
        Me.BtnBuscarCfgCampo_CfgContCampo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx6 = New CLPLabel.LabelEx()
        Me.txtcfgcontcampo_3 = New CLPTextBox.TextBoxEx()
        Me.txtcfgcontcampo_2 = New CLPTextBox.TextBoxEx()
        Me.txtcfgcontcampo_1 = New CLPTextBox.TextBoxEx()
        Me.txtcfgcontcampo_0 = New CLPTextBox.TextBoxEx()
        Me.LabelEx34 = New CLPLabel.LabelEx()
        Me.text_3 = New CLPTextBox.TextBoxEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.text_1 = New CLPTextBox.TextBoxEx()
        Me.text_0 = New CLPTextBox.TextBoxEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.text_2 = New CLPTextBox.TextBoxEx()
        Me.LabelEx4 = New CLPLabel.LabelEx()
        Me.text_4 = New CLPTextBox.TextBoxEx()
        Me.LabelEx5 = New CLPLabel.LabelEx()
        Me.text_5 = New CLPTextBox.TextBoxEx()
        Me.LabelEx7 = New CLPLabel.LabelEx()
        Me.text_6 = New CLPCheckBox.CheckBoxEx()
        Me.text_7 = New CLPComboBox.ComboBoxEx()
        Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelEx8 = New CLPLabel.LabelEx()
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
        CType(Me.BtnBuscarCfgCampo_CfgContCampo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMCombo.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx8)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_0)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx34)
        Me.SplitContainer2.Panel1.Controls.Add(Me.text_3)
        Me.SplitContainer2.SplitterDistance = 120
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Size = New System.Drawing.Size(972, 613)
        Me.SplitContainer3.SplitterDistance = 441
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Size = New System.Drawing.Size(972, 441)
        '
        'TDBGrid1
        '
        Me.TDBGrid1.Images.Add(CType(resources.GetObject("TDBGrid1.Images"), System.Drawing.Image))
        Me.TDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGrid1.PreviewInfo.ZoomFactor = 75
        Me.TDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("TDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGrid1.Size = New System.Drawing.Size(768, 441)
        Me.TDBGrid1.PropBag = resources.GetString("TDBGrid1.PropBag")
        '
        'JTab
        '
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Size = New System.Drawing.Size(972, 168)
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.WindowsVista
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage1, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnNuevaRela, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnCancelar, 0)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(892, 139)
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
        Me.btnAceptar.Location = New System.Drawing.Point(823, 139)
        Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptar.StateNormal.Border.Rounding = 4
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'btnNuevaRela
        '
        Me.btnNuevaRela.Location = New System.Drawing.Point(741, 139)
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
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.ButtonOrange
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.Values.Text = "Aceptar"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.Values.Text = "Nuevo"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnImprimirCuadricula
        '
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimirCuadricula.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.Values.Text = "Herramientas"
        '
        'TBtnImprimir
        '
        Me.TBtnImprimir.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimir.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimir.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimir.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.Values.Text = "Imprimir"
        '
        'TBtnGuardar
        '
        Me.TBtnGuardar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnGuardar.StateCommon.Back.Image = CType(resources.GetObject("TBtnGuardar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnGuardar.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnGuardar.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnGuardar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnGuardar.StateTracking.Back.Image = CType(resources.GetObject("TBtnGuardar.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.Values.Text = "Guardar"
        '
        'TBtnAvisos
        '
        Me.TBtnAvisos.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAvisos.StateCommon.Back.Image = CType(resources.GetObject("TBtnAvisos.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAvisos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAvisos.StateNormal.Back.Image = CType(resources.GetObject("TBtnAvisos.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAvisos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAvisos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAvisos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAvisos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAvisos.StatePressed.Back.Image = CType(resources.GetObject("TBtnAvisos.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAvisos.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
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
        Me.TDBGridBTN.Size = New System.Drawing.Size(200, 441)
        Me.TDBGridBTN.PropBag = resources.GetString("TDBGridBTN.PropBag")
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.txtcfgcontcampo_4)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarCfgCampo_CfgContCampo)
        Me.UiTabPage1.Controls.Add(Me.LabelEx6)
        Me.UiTabPage1.Controls.Add(Me.txtcfgcontcampo_3)
        Me.UiTabPage1.Controls.Add(Me.txtcfgcontcampo_2)
        Me.UiTabPage1.Controls.Add(Me.txtcfgcontcampo_1)
        Me.UiTabPage1.Controls.Add(Me.txtcfgcontcampo_0)
        Me.UiTabPage1.Key = "cfgcontcampo"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(970, 145)
        Me.UiTabPage1.TabIndex = 6
        Me.UiTabPage1.Tag = "400"
        Me.UiTabPage1.Text = "Tablas"
        '
        'txtcfgcontcampo_4
        '
        Me.txtcfgcontcampo_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtcfgcontcampo_4.Location = New System.Drawing.Point(394, 24)
        Me.txtcfgcontcampo_4.Name = "txtcfgcontcampo_4"
        Me.txtcfgcontcampo_4.Size = New System.Drawing.Size(89, 23)
        Me.txtcfgcontcampo_4.TabIndex = 10175
        Me.txtcfgcontcampo_4.Tag = "4"
        Me.txtcfgcontcampo_4.Text = "Predefinido"
        Me.txtcfgcontcampo_4.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'BtnBuscarCfgCampo_CfgContCampo
        '
        Me.BtnBuscarCfgCampo_CfgContCampo.Location = New System.Drawing.Point(20, 26)
        Me.BtnBuscarCfgCampo_CfgContCampo.Name = "BtnBuscarCfgCampo_CfgContCampo"
        Me.BtnBuscarCfgCampo_CfgContCampo.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgCampo_CfgContCampo.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgCampo_CfgContCampo.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgCampo_CfgContCampo.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgCampo_CfgContCampo.TabIndex = 10174
        Me.BtnBuscarCfgCampo_CfgContCampo.Tag = "cfgcampo"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(51, 10)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx6.TabIndex = 113
        Me.LabelEx6.Text = "Tabla"
        '
        'txtcfgcontcampo_3
        '
        Me.txtcfgcontcampo_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcfgcontcampo_3.CbBuscarEntidad = "cfgcampo"
        Me.txtcfgcontcampo_3.CbBuscarPosicion = 1
        Me.txtcfgcontcampo_3.CbDecimals = CType(2, Byte)
        Me.txtcfgcontcampo_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtcfgcontcampo_3.CbEsRequerido = False
        Me.txtcfgcontcampo_3.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.txtcfgcontcampo_3.CbTipoTexto = 0
        Me.txtcfgcontcampo_3.CbUserValues = Nothing
        Me.txtcfgcontcampo_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtcfgcontcampo_3.ForeColor = System.Drawing.Color.Red
        Me.txtcfgcontcampo_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtcfgcontcampo_3.Location = New System.Drawing.Point(61, 26)
        Me.txtcfgcontcampo_3.Name = "txtcfgcontcampo_3"
        Me.txtcfgcontcampo_3.ReadOnly = True
        Me.txtcfgcontcampo_3.Size = New System.Drawing.Size(327, 20)
        Me.txtcfgcontcampo_3.TabIndex = 112
        Me.txtcfgcontcampo_3.Tag = "3"
        '
        'txtcfgcontcampo_2
        '
        Me.txtcfgcontcampo_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcfgcontcampo_2.CbBuscarEntidad = "cfgcampo"
        Me.txtcfgcontcampo_2.CbBuscarPosicion = 0
        Me.txtcfgcontcampo_2.CbDecimals = CType(2, Byte)
        Me.txtcfgcontcampo_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtcfgcontcampo_2.CbEsRequerido = False
        Me.txtcfgcontcampo_2.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.txtcfgcontcampo_2.CbTipoTexto = 0
        Me.txtcfgcontcampo_2.CbUserValues = Nothing
        Me.txtcfgcontcampo_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtcfgcontcampo_2.ForeColor = System.Drawing.Color.Red
        Me.txtcfgcontcampo_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtcfgcontcampo_2.Location = New System.Drawing.Point(219, 26)
        Me.txtcfgcontcampo_2.Name = "txtcfgcontcampo_2"
        Me.txtcfgcontcampo_2.ReadOnly = True
        Me.txtcfgcontcampo_2.Size = New System.Drawing.Size(49, 20)
        Me.txtcfgcontcampo_2.TabIndex = 111
        Me.txtcfgcontcampo_2.Tag = "2"
        '
        'txtcfgcontcampo_1
        '
        Me.txtcfgcontcampo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcfgcontcampo_1.CbBuscarEntidad = Nothing
        Me.txtcfgcontcampo_1.CbBuscarPosicion = 0
        Me.txtcfgcontcampo_1.CbDecimals = CType(2, Byte)
        Me.txtcfgcontcampo_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtcfgcontcampo_1.CbEsRequerido = False
        Me.txtcfgcontcampo_1.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.txtcfgcontcampo_1.CbTipoTexto = 0
        Me.txtcfgcontcampo_1.CbUserValues = Nothing
        Me.txtcfgcontcampo_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtcfgcontcampo_1.ForeColor = System.Drawing.Color.Red
        Me.txtcfgcontcampo_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtcfgcontcampo_1.Location = New System.Drawing.Point(147, 26)
        Me.txtcfgcontcampo_1.Name = "txtcfgcontcampo_1"
        Me.txtcfgcontcampo_1.ReadOnly = True
        Me.txtcfgcontcampo_1.Size = New System.Drawing.Size(49, 20)
        Me.txtcfgcontcampo_1.TabIndex = 110
        Me.txtcfgcontcampo_1.Tag = "1"
        '
        'txtcfgcontcampo_0
        '
        Me.txtcfgcontcampo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtcfgcontcampo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcfgcontcampo_0.CbBuscarEntidad = Nothing
        Me.txtcfgcontcampo_0.CbBuscarPosicion = 0
        Me.txtcfgcontcampo_0.CbDecimals = CType(2, Byte)
        Me.txtcfgcontcampo_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtcfgcontcampo_0.CbEsRequerido = False
        Me.txtcfgcontcampo_0.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.txtcfgcontcampo_0.CbTipoTexto = 0
        Me.txtcfgcontcampo_0.CbUserValues = Nothing
        Me.txtcfgcontcampo_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtcfgcontcampo_0.ForeColor = System.Drawing.Color.Red
        Me.txtcfgcontcampo_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtcfgcontcampo_0.Location = New System.Drawing.Point(61, 26)
        Me.txtcfgcontcampo_0.Name = "txtcfgcontcampo_0"
        Me.txtcfgcontcampo_0.ReadOnly = True
        Me.txtcfgcontcampo_0.Size = New System.Drawing.Size(49, 20)
        Me.txtcfgcontcampo_0.TabIndex = 109
        Me.txtcfgcontcampo_0.Tag = "0"
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(552, 5)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(39, 13)
        Me.LabelEx34.TabIndex = 104
        Me.LabelEx34.Text = "Sufijo"
        '
        'text_3
        '
        Me.text_3.BackColor = System.Drawing.Color.White
        Me.text_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_3.CbBuscarEntidad = Nothing
        Me.text_3.CbBuscarPosicion = 0
        Me.text_3.CbDecimals = CType(2, Byte)
        Me.text_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_3.CbEsRequerido = False
        Me.text_3.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_3.CbTipoTexto = CLPTextBox.TipTexto.texto
        Me.text_3.CbUserValues = Nothing
        Me.text_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_3.ForeColor = System.Drawing.Color.Black
        Me.text_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_3.Location = New System.Drawing.Point(554, 19)
        Me.text_3.Name = "text_3"
        Me.text_3.Size = New System.Drawing.Size(145, 20)
        Me.text_3.TabIndex = 103
        Me.text_3.Tag = "3"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(61, 5)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx1.TabIndex = 106
        Me.LabelEx1.Text = "Descripción"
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
        Me.text_1.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.texto
        Me.text_1.CbUserValues = Nothing
        Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_1.ForeColor = System.Drawing.Color.Black
        Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_1.Location = New System.Drawing.Point(63, 19)
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(345, 20)
        Me.text_1.TabIndex = 105
        Me.text_1.Tag = "1"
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
        Me.text_0.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_0.CbTipoTexto = 0
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Red
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(8, 19)
        Me.text_0.Name = "text_0"
        Me.text_0.ReadOnly = True
        Me.text_0.Size = New System.Drawing.Size(49, 20)
        Me.text_0.TabIndex = 107
        Me.text_0.Tag = "0"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(7, 5)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(23, 13)
        Me.LabelEx2.TabIndex = 108
        Me.LabelEx2.Text = "N º"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(412, 5)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx3.TabIndex = 110
        Me.LabelEx3.Text = "Prefijo"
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
        Me.text_2.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.texto
        Me.text_2.CbUserValues = Nothing
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColor = System.Drawing.Color.Black
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Location = New System.Drawing.Point(414, 19)
        Me.text_2.Name = "text_2"
        Me.text_2.Size = New System.Drawing.Size(137, 20)
        Me.text_2.TabIndex = 109
        Me.text_2.Tag = "2"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(702, 5)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx4.TabIndex = 113
        Me.LabelEx4.Text = "Longitud"
        '
        'text_4
        '
        Me.text_4.BackColor = System.Drawing.Color.White
        Me.text_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_4.CbBuscarEntidad = Nothing
        Me.text_4.CbBuscarPosicion = 0
        Me.text_4.CbDecimals = CType(2, Byte)
        Me.text_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_4.CbEsRequerido = False
        Me.text_4.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_4.CbTipoTexto = CLPTextBox.TipTexto.texto
        Me.text_4.CbUserValues = Nothing
        Me.text_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_4.ForeColor = System.Drawing.Color.Black
        Me.text_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_4.Location = New System.Drawing.Point(704, 19)
        Me.text_4.Name = "text_4"
        Me.text_4.Size = New System.Drawing.Size(66, 20)
        Me.text_4.TabIndex = 112
        Me.text_4.Tag = "4"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(779, 5)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx5.TabIndex = 115
        Me.LabelEx5.Text = "Inicio"
        '
        'text_5
        '
        Me.text_5.BackColor = System.Drawing.Color.White
        Me.text_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_5.CbBuscarEntidad = Nothing
        Me.text_5.CbBuscarPosicion = 0
        Me.text_5.CbDecimals = CType(2, Byte)
        Me.text_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_5.CbEsRequerido = False
        Me.text_5.CbFormat = CLPTextBox.tbFormats.tbNormal
        Me.text_5.CbTipoTexto = CLPTextBox.TipTexto.texto
        Me.text_5.CbUserValues = Nothing
        Me.text_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_5.ForeColor = System.Drawing.Color.Black
        Me.text_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_5.Location = New System.Drawing.Point(781, 19)
        Me.text_5.Name = "text_5"
        Me.text_5.Size = New System.Drawing.Size(52, 20)
        Me.text_5.TabIndex = 114
        Me.text_5.Tag = "5"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(230, 50)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(519, 65)
        Me.LabelEx7.TabIndex = 116
        Me.LabelEx7.Text = resources.GetString("LabelEx7.Text")
        '
        'text_6
        '
        Me.text_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_6.Location = New System.Drawing.Point(843, 16)
        Me.text_6.Name = "text_6"
        Me.text_6.Size = New System.Drawing.Size(66, 23)
        Me.text_6.TabIndex = 10181
        Me.text_6.Tag = "6"
        Me.text_6.Text = "Activo"
        Me.text_6.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'text_7
        '
        Me.text_7.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_7.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_7.BackColor = System.Drawing.Color.White
        Me.text_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_7.CbBuscarEntidad = "tipcontador"
        Me.text_7.CbBuscarPosicion = 0
        Me.text_7.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.text_7.ContextMenuStrip = Me.CMCombo
        Me.text_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_7.ForeColor = System.Drawing.Color.Black
        Me.text_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_7.FormattingEnabled = True
        Me.text_7.Location = New System.Drawing.Point(8, 66)
        Me.text_7.Name = "text_7"
        Me.text_7.Size = New System.Drawing.Size(196, 21)
        Me.text_7.TabIndex = 10182
        Me.text_7.Tag = "7"
        '
        'CMCombo
        '
        Me.CMCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMCombo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoMenuItem})
        Me.CMCombo.Name = "CMCombo"
        Me.CMCombo.Size = New System.Drawing.Size(154, 26)
        '
        'NuevoMenuItem
        '
        Me.NuevoMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuevoMenuItem.Image = CType(resources.GetObject("NuevoMenuItem.Image"), System.Drawing.Image)
        Me.NuevoMenuItem.Name = "NuevoMenuItem"
        Me.NuevoMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NuevoMenuItem.Text = "Configurar Lista"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(7, 50)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(86, 13)
        Me.LabelEx8.TabIndex = 10183
        Me.LabelEx8.Text = "Tipo Contador"
        '
        'CfgContador_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitCabecera = PREFormFicha.FormFicha.TipoEspacio.VENTANA
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "CfgContador_F_General"
        Me.Text = "CfgContador_F_General"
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
        CType(Me.BtnBuscarCfgCampo_CfgContCampo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMCombo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents text_2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents text_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents text_1 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx34 As CLPLabel.LabelEx
    Friend WithEvents text_3 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents text_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents text_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtcfgcontcampo_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txtcfgcontcampo_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtcfgcontcampo_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents txtcfgcontcampo_3 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarCfgCampo_CfgContCampo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx7 As CLPLabel.LabelEx
    Friend WithEvents txtcfgcontcampo_4 As CLPCheckBox.CheckBoxEx
    Friend WithEvents text_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents LabelEx8 As CLPLabel.LabelEx
    Friend WithEvents text_7 As CLPComboBox.ComboBoxEx
    Friend WithEvents CMCombo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
