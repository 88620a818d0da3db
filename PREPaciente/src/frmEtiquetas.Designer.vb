Partial Class frmEtiquetas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtiquetas))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TBtnImprimirEtiquetas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtFinEti = New CLPTextBox.TextBoxEx()
        Me.TxtIniEti = New CLPTextBox.TextBoxEx()
        Me.RBFinEti = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnEt83 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt82 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt81 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt73 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt72 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt71 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt63 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt62 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt61 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt53 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt52 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt51 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt43 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt42 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt41 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt33 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt32 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt31 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt23 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt22 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt21 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEt11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelEx8 = New CLPLabel.LabelEx()
        Me.LabelEx7 = New CLPLabel.LabelEx()
        Me.CmbDoctor = New CLPComboBox.ComboBoxEx()
        Me.TxtAnyoNacimiento = New CLPTextBox.TextBoxEx()
        Me.cmbentfacturable_1 = New CLPComboBox.ComboBoxEx()
        Me.txtPaciente = New CLPTextBox.TextBoxEx()
        Me.txtY = New CLPTextBox.TextBoxEx()
        Me.txtX = New CLPTextBox.TextBoxEx()
        Me.cmbpaccontacto_2 = New CLPComboBox.ComboBoxEx()
        Me.cmbTipDepartamento = New CLPComboBox.ComboBoxEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.LabelEx6 = New CLPLabel.LabelEx()
        Me.LabelEx5 = New CLPLabel.LabelEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx4 = New CLPLabel.LabelEx()
        Me.LabelEx40 = New CLPLabel.LabelEx()
        Me.txtHistoria = New CLPTextBox.TextBoxEx()
        Me.LabelEx41 = New CLPLabel.LabelEx()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnImprimirEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnEt83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEt11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(586, 307)
        Me.SplitContainer1.SplitterDistance = 28
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnImprimirEtiquetas)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCancelar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TabDock
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(586, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidVertical
        Me.KryptonPanelToolBarFicha.TabIndex = 11
        '
        'TBtnImprimirEtiquetas
        '
        Me.TBtnImprimirEtiquetas.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnImprimirEtiquetas.Location = New System.Drawing.Point(72, 2)
        Me.TBtnImprimirEtiquetas.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnImprimirEtiquetas.Name = "TBtnImprimirEtiquetas"
        Me.TBtnImprimirEtiquetas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnImprimirEtiquetas.Size = New System.Drawing.Size(117, 21)
        Me.TBtnImprimirEtiquetas.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirEtiquetas.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirEtiquetas.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirEtiquetas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirEtiquetas.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirEtiquetas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirEtiquetas.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirEtiquetas.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirEtiquetas.StateDisabled.Back.Image = CType(resources.GetObject("TBtnImprimirEtiquetas.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirEtiquetas.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirEtiquetas.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirEtiquetas.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirEtiquetas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirEtiquetas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirEtiquetas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirEtiquetas.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirEtiquetas.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirEtiquetas.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirEtiquetas.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirEtiquetas.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirEtiquetas.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirEtiquetas.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirEtiquetas.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirEtiquetas.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirEtiquetas.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirEtiquetas.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimirEtiquetas.TabIndex = 6
        Me.TBtnImprimirEtiquetas.Values.Text = "Imprimir Etiquetas"
        '
        'TBtnCancelar
        '
        Me.TBtnCancelar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TBtnCancelar.Location = New System.Drawing.Point(7, 2)
        Me.TBtnCancelar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCancelar.Name = "TBtnCancelar"
        Me.TBtnCancelar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCancelar.Size = New System.Drawing.Size(57, 21)
        Me.TBtnCancelar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCancelar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCancelar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCancelar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCancelar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCancelar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCancelar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCancelar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCancelar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCancelar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCancelar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCancelar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCancelar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCancelar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCancelar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCancelar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCancelar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCancelar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCancelar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCancelar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCancelar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCancelar.TabIndex = 5
        Me.TBtnCancelar.Values.Text = "Cerrar"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtFinEti)
        Me.GroupBox1.Controls.Add(Me.TxtIniEti)
        Me.GroupBox1.Controls.Add(Me.RBFinEti)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.btnEt83)
        Me.GroupBox1.Controls.Add(Me.btnEt82)
        Me.GroupBox1.Controls.Add(Me.btnEt81)
        Me.GroupBox1.Controls.Add(Me.btnEt73)
        Me.GroupBox1.Controls.Add(Me.btnEt72)
        Me.GroupBox1.Controls.Add(Me.btnEt71)
        Me.GroupBox1.Controls.Add(Me.btnEt63)
        Me.GroupBox1.Controls.Add(Me.btnEt62)
        Me.GroupBox1.Controls.Add(Me.btnEt61)
        Me.GroupBox1.Controls.Add(Me.btnEt53)
        Me.GroupBox1.Controls.Add(Me.btnEt52)
        Me.GroupBox1.Controls.Add(Me.btnEt51)
        Me.GroupBox1.Controls.Add(Me.btnEt43)
        Me.GroupBox1.Controls.Add(Me.btnEt42)
        Me.GroupBox1.Controls.Add(Me.btnEt41)
        Me.GroupBox1.Controls.Add(Me.btnEt33)
        Me.GroupBox1.Controls.Add(Me.btnEt32)
        Me.GroupBox1.Controls.Add(Me.btnEt31)
        Me.GroupBox1.Controls.Add(Me.btnEt23)
        Me.GroupBox1.Controls.Add(Me.btnEt22)
        Me.GroupBox1.Controls.Add(Me.btnEt21)
        Me.GroupBox1.Controls.Add(Me.btnEt13)
        Me.GroupBox1.Controls.Add(Me.btnEt12)
        Me.GroupBox1.Controls.Add(Me.btnEt11)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(343, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(243, 275)
        Me.GroupBox1.TabIndex = 3432492
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posición Etiquetas"
        '
        'TxtFinEti
        '
        Me.TxtFinEti.BackColor = System.Drawing.Color.White
        Me.TxtFinEti.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtFinEti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFinEti.CbBuscarEntidad = Nothing
        Me.TxtFinEti.CbBuscarPosicion = 0
        Me.TxtFinEti.CbDecimals = CType(2, Byte)
        Me.TxtFinEti.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxtFinEti.CbEsRequerido = False
        Me.TxtFinEti.CbFormat = CLPTextBox.tbFormats.General
        Me.TxtFinEti.CbTipoTexto = CLPTextBox.TipTexto.NumerosDecimales
        Me.TxtFinEti.CbUserValues = Nothing
        Me.TxtFinEti.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFinEti.ForeColor = System.Drawing.Color.Black
        Me.TxtFinEti.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxtFinEti.Location = New System.Drawing.Point(160, 88)
        Me.TxtFinEti.Name = "TxtFinEti"
        Me.TxtFinEti.Size = New System.Drawing.Size(72, 20)
        Me.TxtFinEti.TabIndex = 3432517
        '
        'TxtIniEti
        '
        Me.TxtIniEti.BackColor = System.Drawing.Color.White
        Me.TxtIniEti.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtIniEti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIniEti.CbBuscarEntidad = Nothing
        Me.TxtIniEti.CbBuscarPosicion = 0
        Me.TxtIniEti.CbDecimals = CType(2, Byte)
        Me.TxtIniEti.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxtIniEti.CbEsRequerido = False
        Me.TxtIniEti.CbFormat = CLPTextBox.tbFormats.General
        Me.TxtIniEti.CbTipoTexto = CLPTextBox.TipTexto.NumerosDecimales
        Me.TxtIniEti.CbUserValues = Nothing
        Me.TxtIniEti.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIniEti.ForeColor = System.Drawing.Color.Black
        Me.TxtIniEti.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxtIniEti.Location = New System.Drawing.Point(159, 38)
        Me.TxtIniEti.Name = "TxtIniEti"
        Me.TxtIniEti.Size = New System.Drawing.Size(72, 20)
        Me.TxtIniEti.TabIndex = 3432516
        '
        'RBFinEti
        '
        Me.RBFinEti.AutoSize = True
        Me.RBFinEti.Location = New System.Drawing.Point(161, 65)
        Me.RBFinEti.Name = "RBFinEti"
        Me.RBFinEti.Size = New System.Drawing.Size(39, 17)
        Me.RBFinEti.TabIndex = 3432515
        Me.RBFinEti.TabStop = True
        Me.RBFinEti.Text = "Fin"
        Me.RBFinEti.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(160, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton1.TabIndex = 3432514
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Inicio"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'btnEt83
        '
        Me.btnEt83.Location = New System.Drawing.Point(101, 197)
        Me.btnEt83.Name = "btnEt83"
        Me.btnEt83.Size = New System.Drawing.Size(42, 25)
        Me.btnEt83.TabIndex = 3432512
        Me.btnEt83.Values.Text = "8:3"
        '
        'btnEt82
        '
        Me.btnEt82.Location = New System.Drawing.Point(59, 197)
        Me.btnEt82.Name = "btnEt82"
        Me.btnEt82.Size = New System.Drawing.Size(42, 25)
        Me.btnEt82.TabIndex = 3432511
        Me.btnEt82.Values.Text = "8:2"
        '
        'btnEt81
        '
        Me.btnEt81.Location = New System.Drawing.Point(17, 197)
        Me.btnEt81.Name = "btnEt81"
        Me.btnEt81.Size = New System.Drawing.Size(42, 25)
        Me.btnEt81.TabIndex = 3432510
        Me.btnEt81.Values.Text = "8:1"
        '
        'btnEt73
        '
        Me.btnEt73.Location = New System.Drawing.Point(101, 172)
        Me.btnEt73.Name = "btnEt73"
        Me.btnEt73.Size = New System.Drawing.Size(42, 25)
        Me.btnEt73.TabIndex = 3432509
        Me.btnEt73.Values.Text = "7:3"
        '
        'btnEt72
        '
        Me.btnEt72.Location = New System.Drawing.Point(59, 172)
        Me.btnEt72.Name = "btnEt72"
        Me.btnEt72.Size = New System.Drawing.Size(42, 25)
        Me.btnEt72.TabIndex = 3432508
        Me.btnEt72.Values.Text = "7:2"
        '
        'btnEt71
        '
        Me.btnEt71.Location = New System.Drawing.Point(17, 172)
        Me.btnEt71.Name = "btnEt71"
        Me.btnEt71.Size = New System.Drawing.Size(42, 25)
        Me.btnEt71.TabIndex = 3432507
        Me.btnEt71.Values.Text = "7:1"
        '
        'btnEt63
        '
        Me.btnEt63.Location = New System.Drawing.Point(101, 147)
        Me.btnEt63.Name = "btnEt63"
        Me.btnEt63.Size = New System.Drawing.Size(42, 25)
        Me.btnEt63.TabIndex = 3432506
        Me.btnEt63.Values.Text = "6:3"
        '
        'btnEt62
        '
        Me.btnEt62.Location = New System.Drawing.Point(59, 147)
        Me.btnEt62.Name = "btnEt62"
        Me.btnEt62.Size = New System.Drawing.Size(42, 25)
        Me.btnEt62.TabIndex = 3432505
        Me.btnEt62.Values.Text = "6:2"
        '
        'btnEt61
        '
        Me.btnEt61.Location = New System.Drawing.Point(17, 147)
        Me.btnEt61.Name = "btnEt61"
        Me.btnEt61.Size = New System.Drawing.Size(42, 25)
        Me.btnEt61.TabIndex = 3432504
        Me.btnEt61.Values.Text = "6:1"
        '
        'btnEt53
        '
        Me.btnEt53.Location = New System.Drawing.Point(101, 122)
        Me.btnEt53.Name = "btnEt53"
        Me.btnEt53.Size = New System.Drawing.Size(42, 25)
        Me.btnEt53.TabIndex = 3432503
        Me.btnEt53.Values.Text = "5:3"
        '
        'btnEt52
        '
        Me.btnEt52.Location = New System.Drawing.Point(59, 122)
        Me.btnEt52.Name = "btnEt52"
        Me.btnEt52.Size = New System.Drawing.Size(42, 25)
        Me.btnEt52.TabIndex = 3432502
        Me.btnEt52.Values.Text = "5:2"
        '
        'btnEt51
        '
        Me.btnEt51.Location = New System.Drawing.Point(17, 122)
        Me.btnEt51.Name = "btnEt51"
        Me.btnEt51.Size = New System.Drawing.Size(42, 25)
        Me.btnEt51.TabIndex = 3432501
        Me.btnEt51.Values.Text = "5:1"
        '
        'btnEt43
        '
        Me.btnEt43.Location = New System.Drawing.Point(101, 97)
        Me.btnEt43.Name = "btnEt43"
        Me.btnEt43.Size = New System.Drawing.Size(42, 25)
        Me.btnEt43.TabIndex = 3432500
        Me.btnEt43.Values.Text = "4:3"
        '
        'btnEt42
        '
        Me.btnEt42.Location = New System.Drawing.Point(59, 97)
        Me.btnEt42.Name = "btnEt42"
        Me.btnEt42.Size = New System.Drawing.Size(42, 25)
        Me.btnEt42.TabIndex = 3432499
        Me.btnEt42.Values.Text = "4:2"
        '
        'btnEt41
        '
        Me.btnEt41.Location = New System.Drawing.Point(17, 97)
        Me.btnEt41.Name = "btnEt41"
        Me.btnEt41.Size = New System.Drawing.Size(42, 25)
        Me.btnEt41.TabIndex = 3432498
        Me.btnEt41.Values.Text = "4:1"
        '
        'btnEt33
        '
        Me.btnEt33.Location = New System.Drawing.Point(101, 72)
        Me.btnEt33.Name = "btnEt33"
        Me.btnEt33.Size = New System.Drawing.Size(42, 25)
        Me.btnEt33.TabIndex = 3432497
        Me.btnEt33.Values.Text = "3:3"
        '
        'btnEt32
        '
        Me.btnEt32.Location = New System.Drawing.Point(59, 72)
        Me.btnEt32.Name = "btnEt32"
        Me.btnEt32.Size = New System.Drawing.Size(42, 25)
        Me.btnEt32.TabIndex = 3432496
        Me.btnEt32.Values.Text = "3:2"
        '
        'btnEt31
        '
        Me.btnEt31.Location = New System.Drawing.Point(17, 72)
        Me.btnEt31.Name = "btnEt31"
        Me.btnEt31.Size = New System.Drawing.Size(42, 25)
        Me.btnEt31.TabIndex = 3432495
        Me.btnEt31.Values.Text = "3:1"
        '
        'btnEt23
        '
        Me.btnEt23.Location = New System.Drawing.Point(101, 47)
        Me.btnEt23.Name = "btnEt23"
        Me.btnEt23.Size = New System.Drawing.Size(42, 25)
        Me.btnEt23.TabIndex = 3432494
        Me.btnEt23.Values.Text = "2:3"
        '
        'btnEt22
        '
        Me.btnEt22.Location = New System.Drawing.Point(59, 47)
        Me.btnEt22.Name = "btnEt22"
        Me.btnEt22.Size = New System.Drawing.Size(42, 25)
        Me.btnEt22.TabIndex = 3432493
        Me.btnEt22.Values.Text = "2:2"
        '
        'btnEt21
        '
        Me.btnEt21.Location = New System.Drawing.Point(17, 47)
        Me.btnEt21.Name = "btnEt21"
        Me.btnEt21.Size = New System.Drawing.Size(42, 25)
        Me.btnEt21.TabIndex = 3432492
        Me.btnEt21.Values.Text = "2:1"
        '
        'btnEt13
        '
        Me.btnEt13.Location = New System.Drawing.Point(101, 22)
        Me.btnEt13.Name = "btnEt13"
        Me.btnEt13.Size = New System.Drawing.Size(42, 25)
        Me.btnEt13.TabIndex = 3432491
        Me.btnEt13.Values.Text = "1:3"
        '
        'btnEt12
        '
        Me.btnEt12.Location = New System.Drawing.Point(59, 22)
        Me.btnEt12.Name = "btnEt12"
        Me.btnEt12.Size = New System.Drawing.Size(42, 25)
        Me.btnEt12.TabIndex = 3432490
        Me.btnEt12.Values.Text = "1:2"
        '
        'btnEt11
        '
        Me.btnEt11.Location = New System.Drawing.Point(17, 22)
        Me.btnEt11.Name = "btnEt11"
        Me.btnEt11.Size = New System.Drawing.Size(42, 25)
        Me.btnEt11.TabIndex = 3432489
        Me.btnEt11.Values.Text = "1:1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape9})
        Me.ShapeContainer1.Size = New System.Drawing.Size(237, 256)
        Me.ShapeContainer1.TabIndex = 3432513
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape9
        '
        Me.RectangleShape9.BackColor = System.Drawing.Color.White
        Me.RectangleShape9.FillColor = System.Drawing.Color.White
        Me.RectangleShape9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape9.Location = New System.Drawing.Point(11, 0)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(131, 211)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelEx8)
        Me.GroupBox2.Controls.Add(Me.LabelEx7)
        Me.GroupBox2.Controls.Add(Me.CmbDoctor)
        Me.GroupBox2.Controls.Add(Me.TxtAnyoNacimiento)
        Me.GroupBox2.Controls.Add(Me.cmbentfacturable_1)
        Me.GroupBox2.Controls.Add(Me.txtPaciente)
        Me.GroupBox2.Controls.Add(Me.txtY)
        Me.GroupBox2.Controls.Add(Me.txtX)
        Me.GroupBox2.Controls.Add(Me.cmbpaccontacto_2)
        Me.GroupBox2.Controls.Add(Me.cmbTipDepartamento)
        Me.GroupBox2.Controls.Add(Me.LabelEx3)
        Me.GroupBox2.Controls.Add(Me.LabelEx2)
        Me.GroupBox2.Controls.Add(Me.LabelEx6)
        Me.GroupBox2.Controls.Add(Me.LabelEx5)
        Me.GroupBox2.Controls.Add(Me.LabelEx1)
        Me.GroupBox2.Controls.Add(Me.LabelEx4)
        Me.GroupBox2.Controls.Add(Me.LabelEx40)
        Me.GroupBox2.Controls.Add(Me.txtHistoria)
        Me.GroupBox2.Controls.Add(Me.LabelEx41)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 275)
        Me.GroupBox2.TabIndex = 3432491
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Etiqueta"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(131, 172)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(82, 13)
        Me.LabelEx8.TabIndex = 3432469
        Me.LabelEx8.Text = "F. Nacimiento"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(6, 209)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(58, 13)
        Me.LabelEx7.TabIndex = 3432468
        Me.LabelEx7.Text = "Doctor/a"
        '
        'CmbDoctor
        '
        Me.CmbDoctor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDoctor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDoctor.BackColor = System.Drawing.Color.White
        Me.CmbDoctor.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.CmbDoctor.CbBuscarEntidad = "entfacturable"
        Me.CmbDoctor.CbBuscarPosicion = 0
        Me.CmbDoctor.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Todos
        Me.CmbDoctor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbDoctor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CmbDoctor.ForeColor = System.Drawing.Color.Black
        Me.CmbDoctor.ForeColorDisabled = System.Drawing.Color.Red
        Me.CmbDoctor.FormattingEnabled = True
        Me.CmbDoctor.Location = New System.Drawing.Point(9, 224)
        Me.CmbDoctor.Name = "CmbDoctor"
        Me.CmbDoctor.Size = New System.Drawing.Size(326, 21)
        Me.CmbDoctor.TabIndex = 3432467
        Me.CmbDoctor.Tag = "1"
        '
        'TxtAnyoNacimiento
        '
        Me.TxtAnyoNacimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtAnyoNacimiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtAnyoNacimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnyoNacimiento.CbBuscarEntidad = Nothing
        Me.TxtAnyoNacimiento.CbBuscarPosicion = 0
        Me.TxtAnyoNacimiento.CbDecimals = CType(2, Byte)
        Me.TxtAnyoNacimiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxtAnyoNacimiento.CbEsRequerido = False
        Me.TxtAnyoNacimiento.CbFormat = CLPTextBox.tbFormats.General
        Me.TxtAnyoNacimiento.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.TxtAnyoNacimiento.CbUserValues = Nothing
        Me.TxtAnyoNacimiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAnyoNacimiento.ForeColor = System.Drawing.Color.Red
        Me.TxtAnyoNacimiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxtAnyoNacimiento.Location = New System.Drawing.Point(131, 187)
        Me.TxtAnyoNacimiento.Name = "TxtAnyoNacimiento"
        Me.TxtAnyoNacimiento.ReadOnly = True
        Me.TxtAnyoNacimiento.Size = New System.Drawing.Size(100, 20)
        Me.TxtAnyoNacimiento.TabIndex = 3432466
        '
        'cmbentfacturable_1
        '
        Me.cmbentfacturable_1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentfacturable_1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentfacturable_1.BackColor = System.Drawing.Color.White
        Me.cmbentfacturable_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentfacturable_1.CbBuscarEntidad = "entfacturable"
        Me.cmbentfacturable_1.CbBuscarPosicion = 0
        Me.cmbentfacturable_1.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Todos
        Me.cmbentfacturable_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentfacturable_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentfacturable_1.ForeColor = System.Drawing.Color.Black
        Me.cmbentfacturable_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentfacturable_1.FormattingEnabled = True
        Me.cmbentfacturable_1.Location = New System.Drawing.Point(9, 146)
        Me.cmbentfacturable_1.Name = "cmbentfacturable_1"
        Me.cmbentfacturable_1.Size = New System.Drawing.Size(326, 21)
        Me.cmbentfacturable_1.TabIndex = 3432465
        Me.cmbentfacturable_1.Tag = "1"
        '
        'txtPaciente
        '
        Me.txtPaciente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaciente.CbBuscarEntidad = "entfacturable"
        Me.txtPaciente.CbBuscarPosicion = 1
        Me.txtPaciente.CbDecimals = CType(2, Byte)
        Me.txtPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPaciente.CbEsRequerido = False
        Me.txtPaciente.CbFormat = CLPTextBox.tbFormats.General
        Me.txtPaciente.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtPaciente.CbUserValues = Nothing
        Me.txtPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPaciente.ForeColor = System.Drawing.Color.Red
        Me.txtPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPaciente.Location = New System.Drawing.Point(9, 67)
        Me.txtPaciente.Name = "txtPaciente"
        Me.txtPaciente.ReadOnly = True
        Me.txtPaciente.Size = New System.Drawing.Size(326, 20)
        Me.txtPaciente.TabIndex = 3432462
        Me.txtPaciente.Tag = "7"
        '
        'txtY
        '
        Me.txtY.BackColor = System.Drawing.Color.White
        Me.txtY.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtY.CbBuscarEntidad = Nothing
        Me.txtY.CbBuscarPosicion = 0
        Me.txtY.CbDecimals = CType(2, Byte)
        Me.txtY.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtY.CbEsRequerido = False
        Me.txtY.CbFormat = CLPTextBox.tbFormats.General
        Me.txtY.CbTipoTexto = CLPTextBox.TipTexto.NumerosDecimales
        Me.txtY.CbUserValues = Nothing
        Me.txtY.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtY.ForeColor = System.Drawing.Color.Black
        Me.txtY.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtY.Location = New System.Drawing.Point(257, 19)
        Me.txtY.Name = "txtY"
        Me.txtY.Size = New System.Drawing.Size(22, 20)
        Me.txtY.TabIndex = 3
        Me.txtY.Text = "1"
        Me.txtY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtY.Visible = False
        '
        'txtX
        '
        Me.txtX.BackColor = System.Drawing.Color.White
        Me.txtX.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtX.CbBuscarEntidad = Nothing
        Me.txtX.CbBuscarPosicion = 0
        Me.txtX.CbDecimals = CType(2, Byte)
        Me.txtX.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtX.CbEsRequerido = False
        Me.txtX.CbFormat = CLPTextBox.tbFormats.General
        Me.txtX.CbTipoTexto = CLPTextBox.TipTexto.NumerosDecimales
        Me.txtX.CbUserValues = Nothing
        Me.txtX.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtX.ForeColor = System.Drawing.Color.Black
        Me.txtX.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtX.Location = New System.Drawing.Point(218, 19)
        Me.txtX.Name = "txtX"
        Me.txtX.Size = New System.Drawing.Size(22, 20)
        Me.txtX.TabIndex = 2
        Me.txtX.Text = "1"
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtX.Visible = False
        '
        'cmbpaccontacto_2
        '
        Me.cmbpaccontacto_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpaccontacto_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpaccontacto_2.BackColor = System.Drawing.Color.White
        Me.cmbpaccontacto_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpaccontacto_2.CbBuscarEntidad = "tipdepartamento"
        Me.cmbpaccontacto_2.CbBuscarPosicion = 0
        Me.cmbpaccontacto_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Todos
        Me.cmbpaccontacto_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpaccontacto_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpaccontacto_2.ForeColor = System.Drawing.Color.Black
        Me.cmbpaccontacto_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpaccontacto_2.FormattingEnabled = True
        Me.cmbpaccontacto_2.Location = New System.Drawing.Point(9, 186)
        Me.cmbpaccontacto_2.Name = "cmbpaccontacto_2"
        Me.cmbpaccontacto_2.Size = New System.Drawing.Size(116, 21)
        Me.cmbpaccontacto_2.TabIndex = 153
        Me.cmbpaccontacto_2.Tag = "2"
        '
        'cmbTipDepartamento
        '
        Me.cmbTipDepartamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipDepartamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipDepartamento.BackColor = System.Drawing.Color.White
        Me.cmbTipDepartamento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipDepartamento.CbBuscarEntidad = "tipdepartamento"
        Me.cmbTipDepartamento.CbBuscarPosicion = 0
        Me.cmbTipDepartamento.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Todos
        Me.cmbTipDepartamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipDepartamento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipDepartamento.ForeColor = System.Drawing.Color.Black
        Me.cmbTipDepartamento.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipDepartamento.FormattingEnabled = True
        Me.cmbTipDepartamento.Location = New System.Drawing.Point(9, 105)
        Me.cmbTipDepartamento.Name = "cmbTipDepartamento"
        Me.cmbTipDepartamento.Size = New System.Drawing.Size(326, 21)
        Me.cmbTipDepartamento.TabIndex = 153
        Me.cmbTipDepartamento.Tag = "1"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(243, 25)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(14, 13)
        Me.LabelEx3.TabIndex = 154
        Me.LabelEx3.Text = "Y"
        Me.LabelEx3.Visible = False
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(205, 25)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(14, 13)
        Me.LabelEx2.TabIndex = 154
        Me.LabelEx2.Text = "X"
        Me.LabelEx2.Visible = False
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(6, 51)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(103, 13)
        Me.LabelEx6.TabIndex = 154
        Me.LabelEx6.Text = "Nombre Paciente"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(6, 12)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(48, 13)
        Me.LabelEx5.TabIndex = 154
        Me.LabelEx5.Text = "Nº Hist."
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(154, 25)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(53, 13)
        Me.LabelEx1.TabIndex = 154
        Me.LabelEx1.Text = "Posicion"
        Me.LabelEx1.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(6, 170)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(89, 13)
        Me.LabelEx4.TabIndex = 154
        Me.LabelEx4.Text = "Tlfno Contacto"
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(6, 89)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx40.TabIndex = 154
        Me.LabelEx40.Text = "Departamento"
        '
        'txtHistoria
        '
        Me.txtHistoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtHistoria.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtHistoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHistoria.CbBuscarEntidad = ""
        Me.txtHistoria.CbBuscarPosicion = 0
        Me.txtHistoria.CbDecimals = CType(2, Byte)
        Me.txtHistoria.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtHistoria.CbEsRequerido = False
        Me.txtHistoria.CbFormat = CLPTextBox.tbFormats.General
        Me.txtHistoria.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtHistoria.CbUserValues = Nothing
        Me.txtHistoria.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtHistoria.ForeColor = System.Drawing.Color.Red
        Me.txtHistoria.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtHistoria.Location = New System.Drawing.Point(9, 28)
        Me.txtHistoria.Name = "txtHistoria"
        Me.txtHistoria.ReadOnly = True
        Me.txtHistoria.Size = New System.Drawing.Size(62, 20)
        Me.txtHistoria.TabIndex = 3432461
        Me.txtHistoria.Tag = "1"
        '
        'LabelEx41
        '
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(6, 130)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(112, 13)
        Me.LabelEx41.TabIndex = 3432463
        Me.LabelEx41.Text = "Entidad Facturable"
        '
        'frmEtiquetas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.CancelButton = Me.TBtnCancelar
        Me.ClientSize = New System.Drawing.Size(586, 307)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmEtiquetas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnImprimirEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnEt83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEt11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
