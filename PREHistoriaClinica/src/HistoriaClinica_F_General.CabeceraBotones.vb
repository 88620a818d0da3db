Option Strict Off
Option Explicit On
Imports PREFormFicha
Imports PREFormTablaAdvGrid
Imports NEGFichas
Imports NEGGeneral
Imports NEGGeneralAdvGrid
Imports NEGHistoriaClinica
Imports ComponentFactory.Krypton.Toolkit


Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoriaClinica_F_General))
        Dim Size1 As System.Drawing.Size
        Dim Point1 As System.Drawing.Point
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextV = PaletteRelativeAlign.Center
        Me.TBtnGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateNormal.Back.ColorStyle = PaletteColorStyle.Solid
        Me.TBtnGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateNormal.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateNormal.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.TBtnGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.TBtnGuardar.StateNormal.Content.ShortText.TextV = PaletteRelativeAlign.Center
        Me.TBtnGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StatePressed.Back.ColorStyle = PaletteColorStyle.Solid
        Me.TBtnGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardar.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StatePressed.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.TBtnGuardar.StatePressed.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.TBtnGuardar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnGuardar.StateTracking.Back.Image = CType(resources.GetObject("TBtnGuardar.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.TabIndex = 13
        Me.TBtnGuardar.Values.Text = "Guardar"
        '
        'TBtnAvisos
        '
        Me.TBtnAvisos.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateCommon.Back.ColorStyle = PaletteColorStyle.Solid
        Me.TBtnAvisos.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StateCommon.Back.Image = CType(resources.GetObject("TBtnAvisos.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateCommon.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateCommon.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateCommon.Content.ShortText.TextV = PaletteRelativeAlign.Center
        Me.TBtnAvisos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StateNormal.Back.ColorStyle = PaletteColorStyle.Solid
        Me.TBtnAvisos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StateNormal.Back.Image = CType(resources.GetObject("TBtnAvisos.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StateNormal.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.TBtnAvisos.StateNormal.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.TBtnAvisos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAvisos.StateNormal.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.TBtnAvisos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAvisos.StatePressed.Back.ColorStyle = PaletteColorStyle.Solid
        Me.TBtnAvisos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAvisos.StatePressed.Back.Image = CType(resources.GetObject("TBtnAvisos.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAvisos.StatePressed.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.TBtnAvisos.StatePressed.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.TBtnAvisos.StatePressed.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.TBtnAvisos.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAvisos.TabIndex = 13
        Me.TBtnAvisos.Values.Text = "Avisos"
        '
        'TDBGridBTN
        '
        Me.TDBGridBTN.FetchRowStyles = False
        Me.TDBGridBTN.Images.Add(CType(resources.GetObject("TDBGridBTN.Images"), System.Drawing.Image))
        Point1 = New System.Drawing.Point(0, 0)
        Me.TDBGridBTN.PreviewInfo.Location = Point1
        Size1 = New System.Drawing.Size(0, 0)
        Me.TDBGridBTN.PreviewInfo.Size = Size1
        Me.TDBGridBTN.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGridBTN.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridBTN.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridBTN.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridBTN.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Size1 = New System.Drawing.Size(203, 100)
        Me.TDBGridBTN.Size = Size1
        Me.TDBGridBTN.PropBag = resources.GetString("TDBGridBTN.PropBag")
        '
        'CMCombo
        '
        Me.CMCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMCombo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoMenuItem})
        Me.CMCombo.Name = "CMCombo"
        Size1 = New System.Drawing.Size(151, 26)
        Me.CMCombo.Size = Size1
        '
        'NuevoMenuItem
        '
        Me.NuevoMenuItem.Image = CType(resources.GetObject("NuevoMenuItem.Image"), System.Drawing.Image)
        Me.NuevoMenuItem.Name = "NuevoMenuItem"
        Size1 = New System.Drawing.Size(150, 22)
        Me.NuevoMenuItem.Size = Size1
        Me.NuevoMenuItem.Text = "Configurar Lista"
        '
        'RectangleShape1
        '
        Point1 = New System.Drawing.Point(2, 103)
        Me.RectangleShape1.Location = Point1
        Me.RectangleShape1.Name = "RectangleShape1"
        Size1 = New System.Drawing.Size(608, 44)
        Me.RectangleShape1.Size = Size1
        '
        'RectangleShape7
        '
        Point1 = New System.Drawing.Point(667, 44)
        Me.RectangleShape7.Location = Point1
        Me.RectangleShape7.Name = "RectangleShape7"
        Size1 = New System.Drawing.Size(154, 162)
        Me.RectangleShape7.Size = Size1
        '
        'CMAviso
        '
        Me.CMAviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMAviso.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSMItemAviso})
        Me.CMAviso.Name = "CMCombo"
        Size1 = New System.Drawing.Size(137, 26)
        Me.CMAviso.Size = Size1
        '
        'ToolSMItemAviso
        '
        Me.ToolSMItemAviso.Image = CType(resources.GetObject("ToolSMItemAviso.Image"), System.Drawing.Image)
        Me.ToolSMItemAviso.Name = "ToolSMItemAviso"
        Size1 = New System.Drawing.Size(136, 22)
        Me.ToolSMItemAviso.Size = Size1
        Me.ToolSMItemAviso.Text = "Añadir Aviso"
        '
        'RectangleShape27
        '
        Point1 = New System.Drawing.Point(536, 185)
        Me.RectangleShape27.Location = Point1
        Me.RectangleShape27.Name = "RectangleShape27"
        Size1 = New System.Drawing.Size(316, 86)
        Me.RectangleShape27.Size = Size1
        '
        'RectangleShape5
        '
        Point1 = New System.Drawing.Point(535, 100)
        Me.RectangleShape5.Location = Point1
        Me.RectangleShape5.Name = "RectangleShape5"
        Size1 = New System.Drawing.Size(317, 77)
        Me.RectangleShape5.Size = Size1
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BackColor = System.Drawing.Color.Transparent
        Me.RectangleShape4.FillColor = System.Drawing.Color.Transparent
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(672, 13)
        Me.RectangleShape4.Location = Point1
        Me.RectangleShape4.Name = "RectangleShape4"
        Size1 = New System.Drawing.Size(183, 22)
        Me.RectangleShape4.Size = Size1
        '
        'RectangleShape28
        '
        Point1 = New System.Drawing.Point(6, 32)
        Me.RectangleShape28.Location = Point1
        Me.RectangleShape28.Name = "RectangleShape28"
        Size1 = New System.Drawing.Size(520, 46)
        Me.RectangleShape28.Size = Size1
        '
        'RectangleShape6
        '
        Point1 = New System.Drawing.Point(268, 1)
        Me.RectangleShape6.Location = Point1
        Me.RectangleShape6.Name = "RectangleShape6"
        Size1 = New System.Drawing.Size(404, 22)
        Me.RectangleShape6.Size = Size1
        '
        'RectangleShape31
        '
        Point1 = New System.Drawing.Point(12, 67)
        Me.RectangleShape31.Location = Point1
        Me.RectangleShape31.Name = "RectangleShape31"
        Size1 = New System.Drawing.Size(468, 44)
        Me.RectangleShape31.Size = Size1
        '
        'RectangleShape46
        '
        Point1 = New System.Drawing.Point(405, 22)
        Me.RectangleShape46.Location = Point1
        Me.RectangleShape46.Name = "RectangleShape46"
        Size1 = New System.Drawing.Size(167, 44)
        Me.RectangleShape46.Size = Size1
        '
        'RectangleShape8
        '
        Point1 = New System.Drawing.Point(224, 20)
        Me.RectangleShape8.Location = Point1
        Me.RectangleShape8.Name = "RectangleShape8"
        Size1 = New System.Drawing.Size(171, 46)
        Me.RectangleShape8.Size = Size1
        '
        'RectangleShape32
        '
        Point1 = New System.Drawing.Point(519, 48)
        Me.RectangleShape32.Location = Point1
        Me.RectangleShape32.Name = "RectangleShape32"
        Size1 = New System.Drawing.Size(214, 155)
        Me.RectangleShape32.Size = Size1
        '
        'RectangleShape48
        '
        Me.RectangleShape48.FillColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.RectangleShape48.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(238, 41)
        Me.RectangleShape48.Location = Point1
        Me.RectangleShape48.Name = "RectangleShape48"
        Size1 = New System.Drawing.Size(413, 26)
        Me.RectangleShape48.Size = Size1
        '
        'RectangleShape17
        '
        Me.RectangleShape17.FillColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.RectangleShape17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(22, 43)
        Me.RectangleShape17.Location = Point1
        Me.RectangleShape17.Name = "RectangleShape17"
        Size1 = New System.Drawing.Size(763, 29)
        Me.RectangleShape17.Size = Size1
        '
        'RectangleShape20
        '
        Me.RectangleShape20.FillColor = System.Drawing.Color.Transparent
        Me.RectangleShape20.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(198, 32)
        Me.RectangleShape20.Location = Point1
        Me.RectangleShape20.Name = "RectangleShape20"
        Size1 = New System.Drawing.Size(186, 48)
        Me.RectangleShape20.Size = Size1
        '
        'RectangleShape19
        '
        Me.RectangleShape19.BackColor = System.Drawing.Color.Transparent
        Me.RectangleShape19.FillColor = System.Drawing.Color.Transparent
        Me.RectangleShape19.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(8, 32)
        Me.RectangleShape19.Location = Point1
        Me.RectangleShape19.Name = "RectangleShape19"
        Size1 = New System.Drawing.Size(187, 48)
        Me.RectangleShape19.Size = Size1
        '
        'RectangleShape21
        '
        Me.RectangleShape21.FillColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.RectangleShape21.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Point1 = New System.Drawing.Point(408, 2)
        Me.RectangleShape21.Location = Point1
        Me.RectangleShape21.Name = "RectangleShape21"
        Size1 = New System.Drawing.Size(323, 27)
        Me.RectangleShape21.Size = Size1
        '
        'Text_1
        '
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_1.CbBuscarEntidad = ""
        Me.Text_1.CbBuscarPosicion = 0
        Me.Text_1.CbDecimals = CType(2, Byte)
        Me.Text_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_1.CbEsRequerido = False
        Me.Text_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_1.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.Text_1.CbUserValues = Nothing
        Me.Text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_1.ForeColor = System.Drawing.Color.Red
        Me.Text_1.ForeColorDisabled = System.Drawing.Color.Red
        Point1 = New System.Drawing.Point(99, 16)
        Me.Text_1.Location = Point1
        Me.Text_1.Name = "Text_1"
        Me.Text_1.ReadOnly = True
        Size1 = New System.Drawing.Size(40, 20)
        Me.Text_1.Size = Size1
        Me.Text_1.TabIndex = 13
        Me.Text_1.Tag = "1"
        '
        'Text_4
        '
        Me.Text_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_4.CbBuscarEntidad = ""
        Me.Text_4.CbBuscarPosicion = 0
        Me.Text_4.CbDecimals = CType(2, Byte)
        Me.Text_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_4.CbEsRequerido = False
        Me.Text_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_4.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.Text_4.CbUserValues = Nothing
        Me.Text_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_4.ForeColor = System.Drawing.Color.Red
        Me.Text_4.ForeColorDisabled = System.Drawing.Color.Red
        Point1 = New System.Drawing.Point(461, 16)
        Me.Text_4.Location = Point1
        Me.Text_4.Name = "Text_4"
        Me.Text_4.ReadOnly = True
        Size1 = New System.Drawing.Size(171, 20)
        Me.Text_4.Size = Size1
        Me.Text_4.TabIndex = 17
        Me.Text_4.Tag = "4"
        '
        'Text_2
        '
        Me.Text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_2.CbBuscarEntidad = ""
        Me.Text_2.CbBuscarPosicion = 0
        Me.Text_2.CbDecimals = CType(2, Byte)
        Me.Text_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_2.CbEsRequerido = False
        Me.Text_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_2.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.Text_2.CbUserValues = Nothing
        Me.Text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_2.ForeColor = System.Drawing.Color.Red
        Me.Text_2.ForeColorDisabled = System.Drawing.Color.Red
        Point1 = New System.Drawing.Point(71, 16)
        Me.Text_2.Location = Point1
        Me.Text_2.Name = "Text_2"
        Me.Text_2.ReadOnly = True
        Size1 = New System.Drawing.Size(186, 20)
        Me.Text_2.Size = Size1
        Me.Text_2.TabIndex = 16
        Me.Text_2.Tag = "2"
        '
        'Text_3
        '
        Me.Text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_3.CbBuscarEntidad = ""
        Me.Text_3.CbBuscarPosicion = 0
        Me.Text_3.CbDecimals = CType(2, Byte)
        Me.Text_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_3.CbEsRequerido = False
        Me.Text_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_3.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.Text_3.CbUserValues = Nothing
        Me.Text_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_3.ForeColor = System.Drawing.Color.Red
        Me.Text_3.ForeColorDisabled = System.Drawing.Color.Red
        Point1 = New System.Drawing.Point(261, 16)
        Me.Text_3.Location = Point1
        Me.Text_3.Name = "Text_3"
        Me.Text_3.ReadOnly = True
        Size1 = New System.Drawing.Size(194, 20)
        Me.Text_3.Size = Size1
        Me.Text_3.TabIndex = 15
        Me.Text_3.Tag = "3"
        '
        'Text_0
        '
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_0.CbBuscarEntidad = Nothing
        Me.Text_0.CbBuscarPosicion = 0
        Me.Text_0.CbDecimals = CType(2, Byte)
        Me.Text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_0.CbEsRequerido = False
        Me.Text_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_0.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.Text_0.CbUserValues = Nothing
        Me.Text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_0.ForeColor = System.Drawing.Color.Red
        Me.Text_0.ForeColorDisabled = System.Drawing.Color.Red
        Point1 = New System.Drawing.Point(4, 16)
        Me.Text_0.Location = Point1
        Me.Text_0.Name = "Text_0"
        Me.Text_0.ReadOnly = True
        Size1 = New System.Drawing.Size(61, 20)
        Me.Text_0.Size = Size1
        Me.Text_0.TabIndex = 43
        Me.Text_0.Tag = "0"
        '
        'LabelEx112
        '
        Me.LabelEx112.AutoSize = True
        Me.LabelEx112.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx112.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Point1 = New System.Drawing.Point(2, 0)
        Me.LabelEx112.Location = Point1
        Me.LabelEx112.Name = "LabelEx112"
        Size1 = New System.Drawing.Size(66, 13)
        Me.LabelEx112.Size = Size1
        Me.LabelEx112.TabIndex = 76
        Me.LabelEx112.Text = "Nº historia"
        '
        'LabelEx114
        '
        Me.LabelEx114.AutoSize = True
        Me.LabelEx114.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx114.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Point1 = New System.Drawing.Point(68, 0)
        Me.LabelEx114.Location = Point1
        Me.LabelEx114.Name = "LabelEx114"
        Size1 = New System.Drawing.Size(51, 13)
        Me.LabelEx114.Size = Size1
        Me.LabelEx114.TabIndex = 78
        Me.LabelEx114.Text = "Nombre"
        '
        'LabelEx115
        '
        Me.LabelEx115.AutoSize = True
        Me.LabelEx115.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx115.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Point1 = New System.Drawing.Point(259, 0)
        Me.LabelEx115.Location = Point1
        Me.LabelEx115.Name = "LabelEx115"
        Size1 = New System.Drawing.Size(62, 13)
        Me.LabelEx115.Size = Size1
        Me.LabelEx115.TabIndex = 79
        Me.LabelEx115.Text = "Apellido 1"
        '
        'LabelEx116
        '
        Me.LabelEx116.AutoSize = True
        Me.LabelEx116.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx116.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Point1 = New System.Drawing.Point(458, 0)
        Me.LabelEx116.Location = Point1
        Me.LabelEx116.Name = "LabelEx116"
        Size1 = New System.Drawing.Size(62, 13)
        Me.LabelEx116.Size = Size1
        Me.LabelEx116.TabIndex = 80
        Me.LabelEx116.Text = "Apellido 2"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "NovaGold"
        '
        'BtnBuscarDiagCie10_medico
        '
        Point1 = New System.Drawing.Point(8, 38)
        Me.BtnBuscarDiagCie10_medico.Location = Point1
        Me.BtnBuscarDiagCie10_medico.Name = "BtnBuscarDiagCie10_medico"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarDiagCie10_medico.Size = Size1
        Me.BtnBuscarDiagCie10_medico.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarDiagCie10_medico.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarDiagCie10_medico.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarDiagCie10_medico.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarDiagCie10_medico.TabIndex = 1
        Me.BtnBuscarDiagCie10_medico.Tag = "diagcie10"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarDiagCie10_medico, "Buscar C.I.E. 10")
        Me.BtnBuscarDiagCie10_medico.Values.Text = ""
        '
        'BtnBuscarEpisodioClinico_medico
        '
        Point1 = New System.Drawing.Point(8, 131)
        Me.BtnBuscarEpisodioClinico_medico.Location = Point1
        Me.BtnBuscarEpisodioClinico_medico.Name = "BtnBuscarEpisodioClinico_medico"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_medico.Size = Size1
        Me.BtnBuscarEpisodioClinico_medico.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_medico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_medico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_medico.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_medico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_medico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_medico.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_medico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_medico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_medico.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_medico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_medico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_medico.TabIndex = 2
        Me.BtnBuscarEpisodioClinico_medico.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_medico, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_medico.Values.Text = ""
        '
        'Btnhisdiagnosticomedico
        '
        Me.Btnhisdiagnosticomedico.ContextMenuStrip = Me.CMTratDiagnosticoMed
        Point1 = New System.Drawing.Point(10, 49)
        Me.Btnhisdiagnosticomedico.Location = Point1
        Me.Btnhisdiagnosticomedico.Name = "Btnhisdiagnosticomedico"
        Size1 = New System.Drawing.Size(29, 25)
        Me.Btnhisdiagnosticomedico.Size = Size1
        Me.Btnhisdiagnosticomedico.StateDisabled.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.Btnhisdiagnosticomedico.StateNormal.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.Btnhisdiagnosticomedico.StatePressed.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.Btnhisdiagnosticomedico.StateTracking.Back.Image = CType(resources.GetObject("Btnhisdiagnosticomedico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.Btnhisdiagnosticomedico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.Btnhisdiagnosticomedico.TabIndex = 6
        Me.Btnhisdiagnosticomedico.Tag = "hisdiagnosticomedico"
        Me.ToolTip1.SetToolTip(Me.Btnhisdiagnosticomedico, "Buscar Diagnostico Médico")
        Me.Btnhisdiagnosticomedico.Values.Text = ""
        '
        'CMTratDiagnosticoMed
        '
        Me.CMTratDiagnosticoMed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMTratDiagnosticoMed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMNuevo})
        Me.CMTratDiagnosticoMed.Name = "CMTratamiento"
        Size1 = New System.Drawing.Size(109, 26)
        Me.CMTratDiagnosticoMed.Size = Size1
        '
        'TSMNuevo
        '
        Me.TSMNuevo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMNuevo.Image = CType(resources.GetObject("TSMNuevo.Image"), System.Drawing.Image)
        Me.TSMNuevo.Name = "TSMNuevo"
        Size1 = New System.Drawing.Size(108, 22)
        Me.TSMNuevo.Size = Size1
        Me.TSMNuevo.Tag = "hisdiagnosticomedico"
        Me.TSMNuevo.Text = "Nuevo"
        '
        'BtnBuscarMedicamento
        '
        Me.BtnBuscarMedicamento.ContextMenuStrip = Me.CMMedicamento
        Point1 = New System.Drawing.Point(5, 227)
        Me.BtnBuscarMedicamento.Location = Point1
        Me.BtnBuscarMedicamento.Name = "BtnBuscarMedicamento"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarMedicamento.Size = Size1
        Me.BtnBuscarMedicamento.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarMedicamento.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarMedicamento.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarMedicamento.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarMedicamento.TabIndex = 8
        Me.BtnBuscarMedicamento.Tag = "medicamento"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarMedicamento, "Buscar Medicamentos")
        Me.BtnBuscarMedicamento.Values.Text = ""
        '
        'CMMedicamento
        '
        Me.CMMedicamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMMedicamento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMMedicamento})
        Me.CMMedicamento.Name = "CMTratamiento"
        Size1 = New System.Drawing.Size(109, 26)
        Me.CMMedicamento.Size = Size1
        '
        'TSMMedicamento
        '
        Me.TSMMedicamento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMMedicamento.Image = CType(resources.GetObject("TSMMedicamento.Image"), System.Drawing.Image)
        Me.TSMMedicamento.Name = "TSMMedicamento"
        Size1 = New System.Drawing.Size(108, 22)
        Me.TSMMedicamento.Size = Size1
        Me.TSMMedicamento.Tag = "hisepisodioclinico"
        Me.TSMMedicamento.Text = "Nuevo"
        '
        'BtnBuscarEpisodioClinico_tratamientofarmacologico
        '
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.ContextMenuStrip = Me.CMTratEpisodioClin
        Point1 = New System.Drawing.Point(10, 163)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Location = Point1
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Name = "BtnBuscarEpisodioClinico_tratamientofarmacologico"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Size = Size1
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.TabIndex = 7
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico.Values.Text = ""
        '
        'CMTratEpisodioClin
        '
        Me.CMTratEpisodioClin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMTratEpisodioClin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMNuevoEP})
        Me.CMTratEpisodioClin.Name = "CMTratamiento"
        Size1 = New System.Drawing.Size(109, 26)
        Me.CMTratEpisodioClin.Size = Size1
        '
        'TSMNuevoEP
        '
        Me.TSMNuevoEP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMNuevoEP.Image = CType(resources.GetObject("TSMNuevoEP.Image"), System.Drawing.Image)
        Me.TSMNuevoEP.Name = "TSMNuevoEP"
        Size1 = New System.Drawing.Size(108, 22)
        Me.TSMNuevoEP.Size = Size1
        Me.TSMNuevoEP.Tag = "hisepisodioclinico"
        Me.TSMNuevoEP.Text = "Nuevo"
        '
        'btnCopiarTratamiento
        '
        Me.btnCopiarTratamiento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Point1 = New System.Drawing.Point(641, 1)
        Me.btnCopiarTratamiento.Location = Point1
        Me.btnCopiarTratamiento.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCopiarTratamiento.Name = "btnCopiarTratamiento"
        Me.btnCopiarTratamiento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Size1 = New System.Drawing.Size(126, 23)
        Me.btnCopiarTratamiento.Size = Size1
        Me.btnCopiarTratamiento.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StateCommon.Back.ColorStyle = PaletteColorStyle.Solid
        Me.btnCopiarTratamiento.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCopiarTratamiento.StateCommon.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.btnCopiarTratamiento.StateCommon.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.btnCopiarTratamiento.StateCommon.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.btnCopiarTratamiento.StateCommon.Content.ShortText.TextV = PaletteRelativeAlign.Center
        Me.btnCopiarTratamiento.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StateNormal.Back.ColorStyle = PaletteColorStyle.Solid
        Me.btnCopiarTratamiento.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCopiarTratamiento.StateNormal.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.btnCopiarTratamiento.StateNormal.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.btnCopiarTratamiento.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnCopiarTratamiento.StateNormal.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.btnCopiarTratamiento.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCopiarTratamiento.StatePressed.Back.ColorStyle = PaletteColorStyle.Solid
        Me.btnCopiarTratamiento.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCopiarTratamiento.StatePressed.Back.ImageAlign = PaletteRectangleAlign.Local
        Me.btnCopiarTratamiento.StatePressed.Back.ImageStyle = PaletteImageStyle.TileFlipY
        Me.btnCopiarTratamiento.StatePressed.Content.ShortText.TextH = PaletteRelativeAlign.Far
        Me.btnCopiarTratamiento.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.btnCopiarTratamiento.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnCopiarTratamiento, "Avisos")
        Me.btnCopiarTratamiento.Values.Image = CType(resources.GetObject("btnCopiarTratamiento.Values.Image"), System.Drawing.Image)
        Me.btnCopiarTratamiento.Values.Text = "Copiar Tratamiento"
        '
        'BtnBuscarEpisodioClinico_prueba
        '
        Me.BtnBuscarEpisodioClinico_prueba.ContextMenuStrip = Me.CMTratEpisodioClin
        Point1 = New System.Drawing.Point(8, 36)
        Me.BtnBuscarEpisodioClinico_prueba.Location = Point1
        Me.BtnBuscarEpisodioClinico_prueba.Name = "BtnBuscarEpisodioClinico_prueba"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_prueba.Size = Size1
        Me.BtnBuscarEpisodioClinico_prueba.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_prueba.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_prueba.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_prueba.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_prueba.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_prueba.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_prueba.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_prueba.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_prueba.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_prueba.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_prueba.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_prueba.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_prueba.TabIndex = 387
        Me.BtnBuscarEpisodioClinico_prueba.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_prueba, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_prueba.Values.Text = ""
        '
        'BtnBuscarEpisodioClinico_exploracionORL
        '
        Me.BtnBuscarEpisodioClinico_exploracionORL.ContextMenuStrip = Me.CMTratEpisodioClin
        Point1 = New System.Drawing.Point(12, 42)
        Me.BtnBuscarEpisodioClinico_exploracionORL.Location = Point1
        Me.BtnBuscarEpisodioClinico_exploracionORL.Name = "BtnBuscarEpisodioClinico_exploracionORL"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_exploracionORL.Size = Size1
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_exploracionORL.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_exploracionORL.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionORL.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_exploracionORL.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionORL.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEpisodioClinico_exploracionORL.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionORL.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionORL.TabIndex = 392
        Me.BtnBuscarEpisodioClinico_exploracionORL.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_exploracionORL, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_exploracionORL.Values.Text = ""
        '
        'BtnBuscarEpisodioClinico_exploracionGine
        '
        Me.BtnBuscarEpisodioClinico_exploracionGine.ContextMenuStrip = Me.CMTratEpisodioClin
        Point1 = New System.Drawing.Point(18, 43)
        Me.BtnBuscarEpisodioClinico_exploracionGine.Location = Point1
        Me.BtnBuscarEpisodioClinico_exploracionGine.Name = "BtnBuscarEpisodioClinico_exploracionGine"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_exploracionGine.Size = Size1
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateDisabled.Back.Image = CType(resources.GetObject("KryptonButton1.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionGine.StatePressed.Back.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionGine.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateTracking.Back.Image = CType(resources.GetObject("KryptonButton1.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionGine.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionGine.TabIndex = 395
        Me.BtnBuscarEpisodioClinico_exploracionGine.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_exploracionGine, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_exploracionGine.Values.Text = ""
        '
        'BtnBuscarEpisodioClinico_exploracionObste
        '
        Me.BtnBuscarEpisodioClinico_exploracionObste.ContextMenuStrip = Me.CMTratEpisodioClin
        Point1 = New System.Drawing.Point(7, 39)
        Me.BtnBuscarEpisodioClinico_exploracionObste.Location = Point1
        Me.BtnBuscarEpisodioClinico_exploracionObste.Name = "BtnBuscarEpisodioClinico_exploracionObste"
        Size1 = New System.Drawing.Size(29, 25)
        Me.BtnBuscarEpisodioClinico_exploracionObste.Size = Size1
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateDisabled.Back.Image = CType(resources.GetObject("KryptonButton2.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton2.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionObste.StatePressed.Back.Image = CType(resources.GetObject("KryptonButton2.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionObste.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateTracking.Back.Image = CType(resources.GetObject("KryptonButton2.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEpisodioClinico_exploracionObste.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEpisodioClinico_exploracionObste.TabIndex = 395
        Me.BtnBuscarEpisodioClinico_exploracionObste.Tag = "hisepisodioclinico"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEpisodioClinico_exploracionObste, "Buscar Episodio Clínico")
        Me.BtnBuscarEpisodioClinico_exploracionObste.Values.Text = ""
        '
        'CMElementoAnalisis
        '
        Me.CMElementoAnalisis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMElementoAnalisis.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMElemAnalisis})
        Me.CMElementoAnalisis.Name = "CMTratamiento"
        Size1 = New System.Drawing.Size(109, 26)
        Me.CMElementoAnalisis.Size = Size1
        '
        'TSMElemAnalisis
        '
        Me.TSMElemAnalisis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMElemAnalisis.Image = CType(resources.GetObject("TSMElemAnalisis.Image"), System.Drawing.Image)
        Me.TSMElemAnalisis.Name = "TSMElemAnalisis"
        Size1 = New System.Drawing.Size(108, 22)
        Me.TSMElemAnalisis.Size = Size1
        Me.TSMElemAnalisis.Tag = "hisepisodioclinico"
        Me.TSMElemAnalisis.Text = "Nuevo"
        '
        'CMRehabilitacion
        '
        Me.CMRehabilitacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMRehabilitacion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRehabilitacion})
        Me.CMRehabilitacion.Name = "CMTratamiento"
        Size1 = New System.Drawing.Size(109, 26)
        Me.CMRehabilitacion.Size = Size1
        '
        'TSMRehabilitacion
        '
        Me.TSMRehabilitacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMRehabilitacion.Image = CType(resources.GetObject("TSMRehabilitacion.Image"), System.Drawing.Image)
        Me.TSMRehabilitacion.Name = "TSMRehabilitacion"
        Size1 = New System.Drawing.Size(108, 22)
        Me.TSMRehabilitacion.Size = Size1
        Me.TSMRehabilitacion.Tag = "tiprehabilitacion"
        Me.TSMRehabilitacion.Text = "Nuevo"
        '
        'UiTabPage25
        '
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_11)
        Me.UiTabPage25.Controls.Add(Me.LabelEx142)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_6)
        Me.UiTabPage25.Controls.Add(Me.BtnBuscarEpisodioClinico_medico)
        Me.UiTabPage25.Controls.Add(Me.BtnBuscarDiagCie10_medico)
        Me.UiTabPage25.Controls.Add(Me.LabelEx145)
    End Sub

End Class
