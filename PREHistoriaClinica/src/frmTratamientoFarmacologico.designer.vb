Partial Class frmTratamientoFarmacologico
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTratamientoFarmacologico))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBTNAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx186 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_34 = New CLPTextBox.TextBoxEx
        Me.btnCalcularFecha = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx166 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_32 = New CLPTextBox.TextBoxEx
        Me.chkhistratamientofarmacologico_17 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_18 = New CLPTextBox.TextBoxEx
        Me.LabelAlAcostarse = New CLPLabel.LabelEx
        Me.LabelEx204 = New CLPLabel.LabelEx
        Me.cmbhistratamientofarmacologico_31 = New CLPComboBox.ComboBoxEx
        Me.chkhistratamientofarmacologico_13 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_14 = New CLPTextBox.TextBoxEx
        Me.LabelMerienda = New CLPLabel.LabelEx
        Me.chkhistratamientofarmacologico_15 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_11 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_9 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_16 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_12 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_10 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_19 = New CLPTextBox.TextBoxEx
        Me.Label3 = New CLPLabel.LabelEx
        Me.LabelEx201 = New CLPLabel.LabelEx
        Me.Label2 = New CLPLabel.LabelEx
        Me.Label1 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_33 = New CLPTextBox.TextBoxEx
        Me.LabelEx218 = New CLPLabel.LabelEx
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx222 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_30 = New CLPTextBox.TextBoxEx
        Me.LabelEx221 = New CLPLabel.LabelEx
        Me.LabelEx220 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_29 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_28 = New CLPTextBox.TextBoxEx
        Me.LabelEx219 = New CLPLabel.LabelEx
        Me.LabelEx167 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_4 = New CLPTextBox.TextBoxEx
        Me.BtnBuscarMedicamento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Btnhisdiagnosticomedico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txthistratamientofarmacologico_7 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_6 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_8 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_3 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_2 = New CLPTextBox.TextBoxEx
        Me.LabelEx207 = New CLPLabel.LabelEx
        Me.LabelEx168 = New CLPLabel.LabelEx
        Me.LabelVisadoUlt = New CLPLabel.LabelEx
        Me.LabelEx205 = New CLPLabel.LabelEx
        Me.LabelEx212 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_5 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_26 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_1 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_0 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_27 = New CLPTextBox.TextBoxEx
        Me.chkhistratamientofarmacologico_22 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_23 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_25 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_24 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelVisadoFin = New CLPLabel.LabelEx
        Me.LabelFechaFin = New CLPLabel.LabelEx
        Me.LabelEx165 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_21 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_20 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelVisadoIni = New CLPLabel.LabelEx
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBTNAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalcularFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Btnhisdiagnosticomedico, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx186)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_34)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCalcularFecha)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx166)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_32)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelAlAcostarse)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx204)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbhistratamientofarmacologico_31)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelMerienda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx201)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_33)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx218)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx222)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_30)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx221)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx220)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx219)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx167)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarMedicamento)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Btnhisdiagnosticomedico)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx207)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx168)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelVisadoUlt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx205)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx212)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkhistratamientofarmacologico_23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelVisadoFin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelFechaFin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx165)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txthistratamientofarmacologico_20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelVisadoIni)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.SplitContainer1.Size = New System.Drawing.Size(883, 424)
        Me.SplitContainer1.SplitterDistance = 26
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBTNAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(16, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(883, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 13
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(70, 3)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(58, 21)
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
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 7
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBTNAceptar
        '
        Me.TBTNAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBTNAceptar.Location = New System.Drawing.Point(4, 3)
        Me.TBTNAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBTNAceptar.Name = "TBTNAceptar"
        Me.TBTNAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBTNAceptar.Size = New System.Drawing.Size(64, 21)
        Me.TBTNAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBTNAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBTNAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBTNAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBTNAceptar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBTNAceptar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBTNAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBTNAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBTNAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBTNAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBTNAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBTNAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBTNAceptar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBTNAceptar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBTNAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBTNAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBTNAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBTNAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBTNAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBTNAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBTNAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBTNAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBTNAceptar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBTNAceptar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBTNAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBTNAceptar.TabIndex = 7
        Me.TBTNAceptar.Values.Text = "Aceptar"
        '
        'LabelEx186
        '
        Me.LabelEx186.AutoSize = True
        Me.LabelEx186.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx186.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx186.Location = New System.Drawing.Point(683, 363)
        Me.LabelEx186.Name = "LabelEx186"
        Me.LabelEx186.Size = New System.Drawing.Size(85, 13)
        Me.LabelEx186.TabIndex = 433
        Me.LabelEx186.Text = "Último Pedido"
        Me.LabelEx186.Visible = False
        '
        'txthistratamientofarmacologico_34
        '
        Me.txthistratamientofarmacologico_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_34.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_34.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_34.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_34.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_34.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_34.CbEsRequerido = False
        Me.txthistratamientofarmacologico_34.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_34.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_34.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_34.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_34.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_34.Location = New System.Drawing.Point(772, 360)
        Me.txthistratamientofarmacologico_34.Name = "txthistratamientofarmacologico_34"
        Me.txthistratamientofarmacologico_34.ReadOnly = True
        Me.txthistratamientofarmacologico_34.Size = New System.Drawing.Size(80, 20)
        Me.txthistratamientofarmacologico_34.TabIndex = 434
        Me.txthistratamientofarmacologico_34.Tag = "34"
        Me.txthistratamientofarmacologico_34.Visible = False
        '
        'btnCalcularFecha
        '
        Me.btnCalcularFecha.Location = New System.Drawing.Point(677, 297)
        Me.btnCalcularFecha.Name = "btnCalcularFecha"
        Me.btnCalcularFecha.Size = New System.Drawing.Size(71, 20)
        Me.btnCalcularFecha.TabIndex = 432
        Me.btnCalcularFecha.Values.Text = "CALCULAR"
        '
        'LabelEx166
        '
        Me.LabelEx166.AutoSize = True
        Me.LabelEx166.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx166.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx166.Location = New System.Drawing.Point(757, 315)
        Me.LabelEx166.Name = "LabelEx166"
        Me.LabelEx166.Size = New System.Drawing.Size(122, 13)
        Me.LabelEx166.TabIndex = 431
        Me.LabelEx166.Text = "Finalización Prevista"
        '
        'txthistratamientofarmacologico_32
        '
        Me.txthistratamientofarmacologico_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_32.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_32.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_32.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_32.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_32.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_32.CbEsRequerido = False
        Me.txthistratamientofarmacologico_32.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_32.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_32.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_32.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_32.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_32.Location = New System.Drawing.Point(760, 328)
        Me.txthistratamientofarmacologico_32.Name = "txthistratamientofarmacologico_32"
        Me.txthistratamientofarmacologico_32.ReadOnly = True
        Me.txthistratamientofarmacologico_32.Size = New System.Drawing.Size(75, 20)
        Me.txthistratamientofarmacologico_32.TabIndex = 430
        Me.txthistratamientofarmacologico_32.Tag = "32"
        Me.txthistratamientofarmacologico_32.Text = " "
        Me.txthistratamientofarmacologico_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkhistratamientofarmacologico_17
        '
        Me.chkhistratamientofarmacologico_17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_17.Location = New System.Drawing.Point(697, 245)
        Me.chkhistratamientofarmacologico_17.Name = "chkhistratamientofarmacologico_17"
        Me.chkhistratamientofarmacologico_17.Size = New System.Drawing.Size(92, 20)
        Me.chkhistratamientofarmacologico_17.TabIndex = 427
        Me.chkhistratamientofarmacologico_17.Tag = "17"
        Me.chkhistratamientofarmacologico_17.Text = "Al Acostarse"
        Me.chkhistratamientofarmacologico_17.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_18
        '
        Me.txthistratamientofarmacologico_18.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_18.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_18.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_18.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_18.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_18.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_18.CbEsRequerido = False
        Me.txthistratamientofarmacologico_18.CbFormat = CLPTextBox.tbFormats.Decimales
        Me.txthistratamientofarmacologico_18.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_18.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_18.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_18.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_18.Location = New System.Drawing.Point(795, 245)
        Me.txthistratamientofarmacologico_18.MaxLength = 10
        Me.txthistratamientofarmacologico_18.Name = "txthistratamientofarmacologico_18"
        Me.txthistratamientofarmacologico_18.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_18.TabIndex = 428
        Me.txthistratamientofarmacologico_18.Tag = "18"
        Me.txthistratamientofarmacologico_18.Text = "0"
        Me.txthistratamientofarmacologico_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_18.Visible = False
        '
        'LabelAlAcostarse
        '
        Me.LabelAlAcostarse.AutoSize = True
        Me.LabelAlAcostarse.BackColor = System.Drawing.Color.Transparent
        Me.LabelAlAcostarse.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelAlAcostarse.Location = New System.Drawing.Point(792, 230)
        Me.LabelAlAcostarse.Name = "LabelAlAcostarse"
        Me.LabelAlAcostarse.Size = New System.Drawing.Size(57, 13)
        Me.LabelAlAcostarse.TabIndex = 429
        Me.LabelAlAcostarse.Text = "Cantidad"
        Me.LabelAlAcostarse.Visible = False
        '
        'LabelEx204
        '
        Me.LabelEx204.AutoSize = True
        Me.LabelEx204.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx204.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx204.Location = New System.Drawing.Point(692, 35)
        Me.LabelEx204.Name = "LabelEx204"
        Me.LabelEx204.Size = New System.Drawing.Size(66, 13)
        Me.LabelEx204.TabIndex = 426
        Me.LabelEx204.Text = "Periocidad"
        '
        'cmbhistratamientofarmacologico_31
        '
        Me.cmbhistratamientofarmacologico_31.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbhistratamientofarmacologico_31.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbhistratamientofarmacologico_31.BackColor = System.Drawing.Color.White
        Me.cmbhistratamientofarmacologico_31.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhistratamientofarmacologico_31.CbBuscarEntidad = "tipperiocidad"
        Me.cmbhistratamientofarmacologico_31.CbBuscarPosicion = 0
        Me.cmbhistratamientofarmacologico_31.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbhistratamientofarmacologico_31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhistratamientofarmacologico_31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhistratamientofarmacologico_31.ForeColor = System.Drawing.Color.Black
        Me.cmbhistratamientofarmacologico_31.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhistratamientofarmacologico_31.FormattingEnabled = True
        Me.cmbhistratamientofarmacologico_31.Location = New System.Drawing.Point(695, 51)
        Me.cmbhistratamientofarmacologico_31.Name = "cmbhistratamientofarmacologico_31"
        Me.cmbhistratamientofarmacologico_31.Size = New System.Drawing.Size(154, 21)
        Me.cmbhistratamientofarmacologico_31.TabIndex = 425
        Me.cmbhistratamientofarmacologico_31.Tag = "31"
        '
        'chkhistratamientofarmacologico_13
        '
        Me.chkhistratamientofarmacologico_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_13.Location = New System.Drawing.Point(697, 169)
        Me.chkhistratamientofarmacologico_13.Name = "chkhistratamientofarmacologico_13"
        Me.chkhistratamientofarmacologico_13.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_13.TabIndex = 422
        Me.chkhistratamientofarmacologico_13.Tag = "13"
        Me.chkhistratamientofarmacologico_13.Text = "Merienda"
        Me.chkhistratamientofarmacologico_13.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_14
        '
        Me.txthistratamientofarmacologico_14.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_14.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_14.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_14.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_14.CbEsRequerido = False
        Me.txthistratamientofarmacologico_14.CbFormat = CLPTextBox.tbFormats.Decimales
        Me.txthistratamientofarmacologico_14.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_14.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_14.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_14.Location = New System.Drawing.Point(795, 169)
        Me.txthistratamientofarmacologico_14.MaxLength = 10
        Me.txthistratamientofarmacologico_14.Name = "txthistratamientofarmacologico_14"
        Me.txthistratamientofarmacologico_14.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_14.TabIndex = 423
        Me.txthistratamientofarmacologico_14.Tag = "14"
        Me.txthistratamientofarmacologico_14.Text = "0"
        Me.txthistratamientofarmacologico_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_14.Visible = False
        '
        'LabelMerienda
        '
        Me.LabelMerienda.AutoSize = True
        Me.LabelMerienda.BackColor = System.Drawing.Color.Transparent
        Me.LabelMerienda.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelMerienda.Location = New System.Drawing.Point(795, 154)
        Me.LabelMerienda.Name = "LabelMerienda"
        Me.LabelMerienda.Size = New System.Drawing.Size(57, 13)
        Me.LabelMerienda.TabIndex = 424
        Me.LabelMerienda.Text = "Cantidad"
        Me.LabelMerienda.Visible = False
        '
        'chkhistratamientofarmacologico_15
        '
        Me.chkhistratamientofarmacologico_15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_15.Location = New System.Drawing.Point(697, 206)
        Me.chkhistratamientofarmacologico_15.Name = "chkhistratamientofarmacologico_15"
        Me.chkhistratamientofarmacologico_15.Size = New System.Drawing.Size(56, 20)
        Me.chkhistratamientofarmacologico_15.TabIndex = 415
        Me.chkhistratamientofarmacologico_15.Tag = "15"
        Me.chkhistratamientofarmacologico_15.Text = "Cena"
        Me.chkhistratamientofarmacologico_15.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_11
        '
        Me.chkhistratamientofarmacologico_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_11.Location = New System.Drawing.Point(697, 131)
        Me.chkhistratamientofarmacologico_11.Name = "chkhistratamientofarmacologico_11"
        Me.chkhistratamientofarmacologico_11.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_11.TabIndex = 413
        Me.chkhistratamientofarmacologico_11.Tag = "11"
        Me.chkhistratamientofarmacologico_11.Text = "Comida"
        Me.chkhistratamientofarmacologico_11.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_9
        '
        Me.chkhistratamientofarmacologico_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_9.Location = New System.Drawing.Point(697, 92)
        Me.chkhistratamientofarmacologico_9.Name = "chkhistratamientofarmacologico_9"
        Me.chkhistratamientofarmacologico_9.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_9.TabIndex = 411
        Me.chkhistratamientofarmacologico_9.Tag = "9"
        Me.chkhistratamientofarmacologico_9.Text = "Desayuno"
        Me.chkhistratamientofarmacologico_9.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_16
        '
        Me.txthistratamientofarmacologico_16.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_16.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_16.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_16.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_16.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_16.CbEsRequerido = False
        Me.txthistratamientofarmacologico_16.CbFormat = CLPTextBox.tbFormats.Decimales
        Me.txthistratamientofarmacologico_16.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_16.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_16.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_16.Location = New System.Drawing.Point(795, 206)
        Me.txthistratamientofarmacologico_16.MaxLength = 10
        Me.txthistratamientofarmacologico_16.Name = "txthistratamientofarmacologico_16"
        Me.txthistratamientofarmacologico_16.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_16.TabIndex = 416
        Me.txthistratamientofarmacologico_16.Tag = "16"
        Me.txthistratamientofarmacologico_16.Text = "0"
        Me.txthistratamientofarmacologico_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_16.Visible = False
        '
        'txthistratamientofarmacologico_12
        '
        Me.txthistratamientofarmacologico_12.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_12.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_12.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_12.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_12.CbEsRequerido = False
        Me.txthistratamientofarmacologico_12.CbFormat = CLPTextBox.tbFormats.Decimales
        Me.txthistratamientofarmacologico_12.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_12.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_12.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_12.Location = New System.Drawing.Point(795, 131)
        Me.txthistratamientofarmacologico_12.MaxLength = 10
        Me.txthistratamientofarmacologico_12.Name = "txthistratamientofarmacologico_12"
        Me.txthistratamientofarmacologico_12.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_12.TabIndex = 414
        Me.txthistratamientofarmacologico_12.Tag = "12"
        Me.txthistratamientofarmacologico_12.Text = "0"
        Me.txthistratamientofarmacologico_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_12.Visible = False
        '
        'txthistratamientofarmacologico_10
        '
        Me.txthistratamientofarmacologico_10.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_10.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_10.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_10.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_10.CbEsRequerido = False
        Me.txthistratamientofarmacologico_10.CbFormat = CLPTextBox.tbFormats.Decimales
        Me.txthistratamientofarmacologico_10.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_10.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_10.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_10.Location = New System.Drawing.Point(795, 92)
        Me.txthistratamientofarmacologico_10.MaxLength = 10
        Me.txthistratamientofarmacologico_10.Name = "txthistratamientofarmacologico_10"
        Me.txthistratamientofarmacologico_10.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_10.TabIndex = 412
        Me.txthistratamientofarmacologico_10.Tag = "10"
        Me.txthistratamientofarmacologico_10.Text = "0"
        Me.txthistratamientofarmacologico_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_10.Visible = False
        '
        'txthistratamientofarmacologico_19
        '
        Me.txthistratamientofarmacologico_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_19.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_19.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_19.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_19.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_19.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_19.CbEsRequerido = False
        Me.txthistratamientofarmacologico_19.CbFormat = CLPTextBox.tbFormats.Porcentaje
        Me.txthistratamientofarmacologico_19.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_19.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_19.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_19.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_19.Location = New System.Drawing.Point(760, 293)
        Me.txthistratamientofarmacologico_19.MaxLength = 10
        Me.txthistratamientofarmacologico_19.Name = "txthistratamientofarmacologico_19"
        Me.txthistratamientofarmacologico_19.ReadOnly = True
        Me.txthistratamientofarmacologico_19.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_19.TabIndex = 417
        Me.txthistratamientofarmacologico_19.Tag = "19"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(792, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 420
        Me.Label3.Text = "Cantidad"
        Me.Label3.Visible = False
        '
        'LabelEx201
        '
        Me.LabelEx201.AutoSize = True
        Me.LabelEx201.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx201.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx201.Location = New System.Drawing.Point(760, 279)
        Me.LabelEx201.Name = "LabelEx201"
        Me.LabelEx201.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx201.TabIndex = 421
        Me.LabelEx201.Text = "Total día"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(795, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 418
        Me.Label2.Text = "Cantidad"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(795, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 419
        Me.Label1.Text = "Cantidad"
        Me.Label1.Visible = False
        '
        'txthistratamientofarmacologico_33
        '
        Me.txthistratamientofarmacologico_33.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_33.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_33.CbBuscarEntidad = ""
        Me.txthistratamientofarmacologico_33.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_33.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_33.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_33.CbEsRequerido = False
        Me.txthistratamientofarmacologico_33.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_33.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_33.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_33.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_33.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_33.Location = New System.Drawing.Point(3, 345)
        Me.txthistratamientofarmacologico_33.Multiline = True
        Me.txthistratamientofarmacologico_33.Name = "txthistratamientofarmacologico_33"
        Me.txthistratamientofarmacologico_33.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_33.Size = New System.Drawing.Size(662, 43)
        Me.txthistratamientofarmacologico_33.TabIndex = 409
        Me.txthistratamientofarmacologico_33.Tag = "33"
        '
        'LabelEx218
        '
        Me.LabelEx218.AutoSize = True
        Me.LabelEx218.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx218.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx218.Location = New System.Drawing.Point(0, 329)
        Me.LabelEx218.Name = "LabelEx218"
        Me.LabelEx218.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx218.TabIndex = 410
        Me.LabelEx218.Text = "Observaciones"
        '
        'BtnBuscarEpisodioClinico_tratamientofarmacologico
        '
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Location = New System.Drawing.Point(6, 176)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Name = "BtnBuscarEpisodioClinico_tratamientofarmacologico"
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Size = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.TabIndex = 408
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag = "hisepisodioclinico"
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Values.Text = ""
        '
        'LabelEx222
        '
        Me.LabelEx222.AutoSize = True
        Me.LabelEx222.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx222.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx222.Location = New System.Drawing.Point(35, 161)
        Me.LabelEx222.Name = "LabelEx222"
        Me.LabelEx222.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx222.TabIndex = 406
        Me.LabelEx222.Text = "Episodio Clínico"
        '
        'txthistratamientofarmacologico_30
        '
        Me.txthistratamientofarmacologico_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_30.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_30.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_30.CbBuscarPosicion = 5
        Me.txthistratamientofarmacologico_30.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_30.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_30.CbEsRequerido = False
        Me.txthistratamientofarmacologico_30.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_30.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_30.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_30.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_30.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_30.Location = New System.Drawing.Point(38, 177)
        Me.txthistratamientofarmacologico_30.Multiline = True
        Me.txthistratamientofarmacologico_30.Name = "txthistratamientofarmacologico_30"
        Me.txthistratamientofarmacologico_30.ReadOnly = True
        Me.txthistratamientofarmacologico_30.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_30.Size = New System.Drawing.Size(528, 61)
        Me.txthistratamientofarmacologico_30.TabIndex = 405
        Me.txthistratamientofarmacologico_30.Tag = "30"
        '
        'LabelEx221
        '
        Me.LabelEx221.AutoSize = True
        Me.LabelEx221.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx221.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx221.Location = New System.Drawing.Point(572, 200)
        Me.LabelEx221.Name = "LabelEx221"
        Me.LabelEx221.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx221.TabIndex = 404
        Me.LabelEx221.Text = "Fecha Fin."
        '
        'LabelEx220
        '
        Me.LabelEx220.AutoSize = True
        Me.LabelEx220.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx220.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx220.Location = New System.Drawing.Point(572, 162)
        Me.LabelEx220.Name = "LabelEx220"
        Me.LabelEx220.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx220.TabIndex = 403
        Me.LabelEx220.Text = "Fecha Ini."
        '
        'txthistratamientofarmacologico_29
        '
        Me.txthistratamientofarmacologico_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_29.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_29.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_29.CbBuscarPosicion = 4
        Me.txthistratamientofarmacologico_29.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_29.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_29.CbEsRequerido = False
        Me.txthistratamientofarmacologico_29.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_29.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_29.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_29.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_29.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_29.Location = New System.Drawing.Point(575, 217)
        Me.txthistratamientofarmacologico_29.Name = "txthistratamientofarmacologico_29"
        Me.txthistratamientofarmacologico_29.ReadOnly = True
        Me.txthistratamientofarmacologico_29.Size = New System.Drawing.Size(88, 20)
        Me.txthistratamientofarmacologico_29.TabIndex = 402
        Me.txthistratamientofarmacologico_29.Tag = "29"
        Me.txthistratamientofarmacologico_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txthistratamientofarmacologico_28
        '
        Me.txthistratamientofarmacologico_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_28.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_28.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_28.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_28.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_28.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_28.CbEsRequerido = False
        Me.txthistratamientofarmacologico_28.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_28.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_28.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_28.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_28.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_28.Location = New System.Drawing.Point(575, 178)
        Me.txthistratamientofarmacologico_28.Name = "txthistratamientofarmacologico_28"
        Me.txthistratamientofarmacologico_28.ReadOnly = True
        Me.txthistratamientofarmacologico_28.Size = New System.Drawing.Size(88, 20)
        Me.txthistratamientofarmacologico_28.TabIndex = 401
        Me.txthistratamientofarmacologico_28.Tag = "28"
        Me.txthistratamientofarmacologico_28.Text = " "
        Me.txthistratamientofarmacologico_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx219
        '
        Me.LabelEx219.AutoSize = True
        Me.LabelEx219.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx219.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx219.Location = New System.Drawing.Point(35, 36)
        Me.LabelEx219.Name = "LabelEx219"
        Me.LabelEx219.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx219.TabIndex = 400
        Me.LabelEx219.Text = "C.I.E. 10"
        '
        'LabelEx167
        '
        Me.LabelEx167.AutoSize = True
        Me.LabelEx167.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx167.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx167.Location = New System.Drawing.Point(36, 74)
        Me.LabelEx167.Name = "LabelEx167"
        Me.LabelEx167.Size = New System.Drawing.Size(159, 13)
        Me.LabelEx167.TabIndex = 399
        Me.LabelEx167.Text = "Observaciones Diagnóstico"
        '
        'txthistratamientofarmacologico_4
        '
        Me.txthistratamientofarmacologico_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_4.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_4.CbBuscarPosicion = 2
        Me.txthistratamientofarmacologico_4.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_4.CbEsRequerido = False
        Me.txthistratamientofarmacologico_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_4.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_4.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_4.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_4.Location = New System.Drawing.Point(37, 91)
        Me.txthistratamientofarmacologico_4.Multiline = True
        Me.txthistratamientofarmacologico_4.Name = "txthistratamientofarmacologico_4"
        Me.txthistratamientofarmacologico_4.ReadOnly = True
        Me.txthistratamientofarmacologico_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_4.Size = New System.Drawing.Size(624, 65)
        Me.txthistratamientofarmacologico_4.TabIndex = 398
        Me.txthistratamientofarmacologico_4.Tag = "4"
        '
        'BtnBuscarMedicamento
        '
        Me.BtnBuscarMedicamento.Location = New System.Drawing.Point(3, 260)
        Me.BtnBuscarMedicamento.Name = "BtnBuscarMedicamento"
        Me.BtnBuscarMedicamento.Size = New System.Drawing.Size(29, 25)
        Me.BtnBuscarMedicamento.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateDisabled.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarMedicamento.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarMedicamento.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarMedicamento.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarMedicamento.TabIndex = 397
        Me.BtnBuscarMedicamento.Tag = "medicamento"
        Me.BtnBuscarMedicamento.Values.Text = ""
        '
        'Btnhisdiagnosticomedico
        '
        Me.Btnhisdiagnosticomedico.Location = New System.Drawing.Point(6, 52)
        Me.Btnhisdiagnosticomedico.Name = "Btnhisdiagnosticomedico"
        Me.Btnhisdiagnosticomedico.Size = New System.Drawing.Size(29, 25)
        Me.Btnhisdiagnosticomedico.StateDisabled.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateDisabled.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.Btnhisdiagnosticomedico.StateNormal.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.Btnhisdiagnosticomedico.StatePressed.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.Btnhisdiagnosticomedico.StateTracking.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.Btnhisdiagnosticomedico.TabIndex = 396
        Me.Btnhisdiagnosticomedico.Tag = "hisdiagnosticomedico"
        Me.Btnhisdiagnosticomedico.Values.Text = ""
        '
        'txthistratamientofarmacologico_7
        '
        Me.txthistratamientofarmacologico_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_7.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_7.CbBuscarPosicion = 2
        Me.txthistratamientofarmacologico_7.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_7.CbEsRequerido = False
        Me.txthistratamientofarmacologico_7.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_7.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_7.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_7.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.Location = New System.Drawing.Point(38, 302)
        Me.txthistratamientofarmacologico_7.Multiline = True
        Me.txthistratamientofarmacologico_7.Name = "txthistratamientofarmacologico_7"
        Me.txthistratamientofarmacologico_7.ReadOnly = True
        Me.txthistratamientofarmacologico_7.Size = New System.Drawing.Size(513, 21)
        Me.txthistratamientofarmacologico_7.TabIndex = 384
        Me.txthistratamientofarmacologico_7.Tag = "7"
        '
        'txthistratamientofarmacologico_6
        '
        Me.txthistratamientofarmacologico_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_6.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_6.CbBuscarPosicion = 1
        Me.txthistratamientofarmacologico_6.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_6.CbEsRequerido = False
        Me.txthistratamientofarmacologico_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_6.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_6.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_6.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.Location = New System.Drawing.Point(36, 264)
        Me.txthistratamientofarmacologico_6.Name = "txthistratamientofarmacologico_6"
        Me.txthistratamientofarmacologico_6.ReadOnly = True
        Me.txthistratamientofarmacologico_6.Size = New System.Drawing.Size(627, 20)
        Me.txthistratamientofarmacologico_6.TabIndex = 385
        Me.txthistratamientofarmacologico_6.Tag = "6"
        '
        'txthistratamientofarmacologico_8
        '
        Me.txthistratamientofarmacologico_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_8.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_8.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_8.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_8.CbEsRequerido = False
        Me.txthistratamientofarmacologico_8.CbFormat = CLPTextBox.tbFormats.Porcentaje
        Me.txthistratamientofarmacologico_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_8.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_8.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.Location = New System.Drawing.Point(565, 302)
        Me.txthistratamientofarmacologico_8.Name = "txthistratamientofarmacologico_8"
        Me.txthistratamientofarmacologico_8.ReadOnly = True
        Me.txthistratamientofarmacologico_8.Size = New System.Drawing.Size(100, 20)
        Me.txthistratamientofarmacologico_8.TabIndex = 388
        Me.txthistratamientofarmacologico_8.Tag = "8"
        '
        'txthistratamientofarmacologico_3
        '
        Me.txthistratamientofarmacologico_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_3.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_3.CbBuscarPosicion = 1
        Me.txthistratamientofarmacologico_3.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_3.CbEsRequerido = False
        Me.txthistratamientofarmacologico_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_3.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_3.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_3.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_3.Location = New System.Drawing.Point(38, 52)
        Me.txthistratamientofarmacologico_3.Name = "txthistratamientofarmacologico_3"
        Me.txthistratamientofarmacologico_3.ReadOnly = True
        Me.txthistratamientofarmacologico_3.Size = New System.Drawing.Size(623, 20)
        Me.txthistratamientofarmacologico_3.TabIndex = 395
        Me.txthistratamientofarmacologico_3.Tag = "3"
        '
        'txthistratamientofarmacologico_2
        '
        Me.txthistratamientofarmacologico_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_2.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_2.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_2.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_2.CbEsRequerido = False
        Me.txthistratamientofarmacologico_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_2.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_2.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_2.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_2.Location = New System.Drawing.Point(388, 52)
        Me.txthistratamientofarmacologico_2.Name = "txthistratamientofarmacologico_2"
        Me.txthistratamientofarmacologico_2.ReadOnly = True
        Me.txthistratamientofarmacologico_2.Size = New System.Drawing.Size(58, 20)
        Me.txthistratamientofarmacologico_2.TabIndex = 394
        Me.txthistratamientofarmacologico_2.Tag = "2"
        Me.txthistratamientofarmacologico_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx207
        '
        Me.LabelEx207.AutoSize = True
        Me.LabelEx207.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx207.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx207.Location = New System.Drawing.Point(36, 287)
        Me.LabelEx207.Name = "LabelEx207"
        Me.LabelEx207.Size = New System.Drawing.Size(152, 13)
        Me.LabelEx207.TabIndex = 393
        Me.LabelEx207.Text = "Descripción Medicamento"
        '
        'LabelEx168
        '
        Me.LabelEx168.AutoSize = True
        Me.LabelEx168.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx168.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx168.Location = New System.Drawing.Point(35, 249)
        Me.LabelEx168.Name = "LabelEx168"
        Me.LabelEx168.Size = New System.Drawing.Size(131, 13)
        Me.LabelEx168.TabIndex = 392
        Me.LabelEx168.Text = "Nombre Medicamento"
        '
        'LabelVisadoUlt
        '
        Me.LabelVisadoUlt.AutoSize = True
        Me.LabelVisadoUlt.BackColor = System.Drawing.Color.Transparent
        Me.LabelVisadoUlt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelVisadoUlt.Location = New System.Drawing.Point(317, 350)
        Me.LabelVisadoUlt.Name = "LabelVisadoUlt"
        Me.LabelVisadoUlt.Size = New System.Drawing.Size(84, 13)
        Me.LabelVisadoUlt.TabIndex = 391
        Me.LabelVisadoUlt.Text = "Fecha Ult. Vis."
        Me.LabelVisadoUlt.Visible = False
        '
        'LabelEx205
        '
        Me.LabelEx205.AutoSize = True
        Me.LabelEx205.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx205.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx205.Location = New System.Drawing.Point(254, 27)
        Me.LabelEx205.Name = "LabelEx205"
        Me.LabelEx205.Size = New System.Drawing.Size(116, 13)
        Me.LabelEx205.TabIndex = 390
        Me.LabelEx205.Text = "Diagnostico Medico"
        '
        'LabelEx212
        '
        Me.LabelEx212.AutoSize = True
        Me.LabelEx212.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx212.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx212.Location = New System.Drawing.Point(562, 288)
        Me.LabelEx212.Name = "LabelEx212"
        Me.LabelEx212.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx212.TabIndex = 389
        Me.LabelEx212.Text = "Unidades"
        '
        'txthistratamientofarmacologico_5
        '
        Me.txthistratamientofarmacologico_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_5.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_5.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_5.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_5.CbEsRequerido = False
        Me.txthistratamientofarmacologico_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_5.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_5.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_5.Location = New System.Drawing.Point(38, 264)
        Me.txthistratamientofarmacologico_5.Name = "txthistratamientofarmacologico_5"
        Me.txthistratamientofarmacologico_5.ReadOnly = True
        Me.txthistratamientofarmacologico_5.Size = New System.Drawing.Size(100, 20)
        Me.txthistratamientofarmacologico_5.TabIndex = 382
        Me.txthistratamientofarmacologico_5.Tag = "5"
        Me.txthistratamientofarmacologico_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txthistratamientofarmacologico_26
        '
        Me.txthistratamientofarmacologico_26.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_26.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_26.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_26.Location = New System.Drawing.Point(319, 368)
        Me.txthistratamientofarmacologico_26.Name = "txthistratamientofarmacologico_26"
        Me.txthistratamientofarmacologico_26.ShowCheckBox = True
        Me.txthistratamientofarmacologico_26.Size = New System.Drawing.Size(106, 20)
        Me.txthistratamientofarmacologico_26.TabIndex = 387
        Me.txthistratamientofarmacologico_26.Tag = "26"
        Me.txthistratamientofarmacologico_26.Visible = False
        '
        'txthistratamientofarmacologico_1
        '
        Me.txthistratamientofarmacologico_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_1.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_1.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_1.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_1.CbEsRequerido = False
        Me.txthistratamientofarmacologico_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_1.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_1.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_1.Location = New System.Drawing.Point(174, 106)
        Me.txthistratamientofarmacologico_1.Name = "txthistratamientofarmacologico_1"
        Me.txthistratamientofarmacologico_1.ReadOnly = True
        Me.txthistratamientofarmacologico_1.Size = New System.Drawing.Size(37, 20)
        Me.txthistratamientofarmacologico_1.TabIndex = 386
        Me.txthistratamientofarmacologico_1.Tag = "1"
        '
        'txthistratamientofarmacologico_0
        '
        Me.txthistratamientofarmacologico_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_0.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_0.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_0.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_0.CbEsRequerido = False
        Me.txthistratamientofarmacologico_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_0.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_0.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_0.Location = New System.Drawing.Point(131, 106)
        Me.txthistratamientofarmacologico_0.Name = "txthistratamientofarmacologico_0"
        Me.txthistratamientofarmacologico_0.ReadOnly = True
        Me.txthistratamientofarmacologico_0.Size = New System.Drawing.Size(37, 20)
        Me.txthistratamientofarmacologico_0.TabIndex = 383
        Me.txthistratamientofarmacologico_0.Tag = "0"
        '
        'txthistratamientofarmacologico_27
        '
        Me.txthistratamientofarmacologico_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_27.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_27.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthistratamientofarmacologico_27.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_27.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_27.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_27.CbEsRequerido = False
        Me.txthistratamientofarmacologico_27.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_27.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_27.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_27.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_27.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_27.Location = New System.Drawing.Point(478, 208)
        Me.txthistratamientofarmacologico_27.Name = "txthistratamientofarmacologico_27"
        Me.txthistratamientofarmacologico_27.ReadOnly = True
        Me.txthistratamientofarmacologico_27.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_27.TabIndex = 407
        Me.txthistratamientofarmacologico_27.Tag = "27"
        '
        'chkhistratamientofarmacologico_22
        '
        Me.chkhistratamientofarmacologico_22.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_22.Location = New System.Drawing.Point(295, 5)
        Me.chkhistratamientofarmacologico_22.Name = "chkhistratamientofarmacologico_22"
        Me.chkhistratamientofarmacologico_22.Size = New System.Drawing.Size(77, 20)
        Me.chkhistratamientofarmacologico_22.TabIndex = 374
        Me.chkhistratamientofarmacologico_22.Tag = "22"
        Me.chkhistratamientofarmacologico_22.Text = "Crónico"
        Me.chkhistratamientofarmacologico_22.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_23
        '
        Me.chkhistratamientofarmacologico_23.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_23.Location = New System.Drawing.Point(374, 6)
        Me.chkhistratamientofarmacologico_23.Name = "chkhistratamientofarmacologico_23"
        Me.chkhistratamientofarmacologico_23.Size = New System.Drawing.Size(77, 20)
        Me.chkhistratamientofarmacologico_23.TabIndex = 375
        Me.chkhistratamientofarmacologico_23.Tag = "23"
        Me.chkhistratamientofarmacologico_23.Text = "Visado"
        Me.chkhistratamientofarmacologico_23.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_25
        '
        Me.txthistratamientofarmacologico_25.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_25.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_25.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_25.Location = New System.Drawing.Point(609, 7)
        Me.txthistratamientofarmacologico_25.Name = "txthistratamientofarmacologico_25"
        Me.txthistratamientofarmacologico_25.Size = New System.Drawing.Size(92, 20)
        Me.txthistratamientofarmacologico_25.TabIndex = 381
        Me.txthistratamientofarmacologico_25.Tag = "25"
        Me.txthistratamientofarmacologico_25.Visible = False
        '
        'txthistratamientofarmacologico_24
        '
        Me.txthistratamientofarmacologico_24.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_24.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_24.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_24.Location = New System.Drawing.Point(490, 5)
        Me.txthistratamientofarmacologico_24.Name = "txthistratamientofarmacologico_24"
        Me.txthistratamientofarmacologico_24.Size = New System.Drawing.Size(92, 20)
        Me.txthistratamientofarmacologico_24.TabIndex = 376
        Me.txthistratamientofarmacologico_24.Tag = "24"
        Me.txthistratamientofarmacologico_24.Visible = False
        '
        'LabelVisadoFin
        '
        Me.LabelVisadoFin.AutoSize = True
        Me.LabelVisadoFin.BackColor = System.Drawing.Color.Transparent
        Me.LabelVisadoFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelVisadoFin.Location = New System.Drawing.Point(585, 10)
        Me.LabelVisadoFin.Name = "LabelVisadoFin"
        Me.LabelVisadoFin.Size = New System.Drawing.Size(23, 13)
        Me.LabelVisadoFin.TabIndex = 379
        Me.LabelVisadoFin.Text = "Fin"
        Me.LabelVisadoFin.Visible = False
        '
        'LabelFechaFin
        '
        Me.LabelFechaFin.AutoSize = True
        Me.LabelFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.LabelFechaFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelFechaFin.Location = New System.Drawing.Point(147, 8)
        Me.LabelFechaFin.Name = "LabelFechaFin"
        Me.LabelFechaFin.Size = New System.Drawing.Size(32, 13)
        Me.LabelFechaFin.TabIndex = 380
        Me.LabelFechaFin.Text = "Fin : "
        '
        'LabelEx165
        '
        Me.LabelEx165.AutoSize = True
        Me.LabelEx165.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx165.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx165.Location = New System.Drawing.Point(6, 8)
        Me.LabelEx165.Name = "LabelEx165"
        Me.LabelEx165.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx165.TabIndex = 377
        Me.LabelEx165.Text = "Inicio :"
        '
        'txthistratamientofarmacologico_21
        '
        Me.txthistratamientofarmacologico_21.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_21.Checked = False
        Me.txthistratamientofarmacologico_21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_21.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_21.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_21.Location = New System.Drawing.Point(179, 5)
        Me.txthistratamientofarmacologico_21.Name = "txthistratamientofarmacologico_21"
        Me.txthistratamientofarmacologico_21.ShowCheckBox = True
        Me.txthistratamientofarmacologico_21.Size = New System.Drawing.Size(107, 20)
        Me.txthistratamientofarmacologico_21.TabIndex = 373
        Me.txthistratamientofarmacologico_21.Tag = "21"
        '
        'txthistratamientofarmacologico_20
        '
        Me.txthistratamientofarmacologico_20.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_20.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_20.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_20.Location = New System.Drawing.Point(50, 5)
        Me.txthistratamientofarmacologico_20.Name = "txthistratamientofarmacologico_20"
        Me.txthistratamientofarmacologico_20.Size = New System.Drawing.Size(94, 20)
        Me.txthistratamientofarmacologico_20.TabIndex = 372
        Me.txthistratamientofarmacologico_20.Tag = "20"
        '
        'LabelVisadoIni
        '
        Me.LabelVisadoIni.AutoSize = True
        Me.LabelVisadoIni.BackColor = System.Drawing.Color.Transparent
        Me.LabelVisadoIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelVisadoIni.Location = New System.Drawing.Point(449, 8)
        Me.LabelVisadoIni.Name = "LabelVisadoIni"
        Me.LabelVisadoIni.Size = New System.Drawing.Size(38, 13)
        Me.LabelVisadoIni.TabIndex = 378
        Me.LabelVisadoIni.Text = "Inicio"
        Me.LabelVisadoIni.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1, Me.RectangleShape3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(883, 394)
        Me.ShapeContainer1.TabIndex = 435
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(674, 275)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(202, 75)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(687, 34)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(170, 234)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(4, 33)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(664, 209)
        '
        'frmTratamientoFarmacologico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(883, 424)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTratamientoFarmacologico"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tratamiento Farmacológico"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBTNAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalcularFecha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Btnhisdiagnosticomedico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
