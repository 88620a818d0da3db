Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoriaClinica_F_General))
        Me.txthispruebassolicitadas_0.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthispruebassolicitadas_0.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthispruebassolicitadas_0.CbUserValues = Nothing
        Me.txthispruebassolicitadas_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_0.ForeColor = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_0.Location = New System.Drawing.Point(615, 128)
        Me.txthispruebassolicitadas_0.Name = "txthispruebassolicitadas_0"
        Me.txthispruebassolicitadas_0.ReadOnly = True
        Me.txthispruebassolicitadas_0.Size = New System.Drawing.Size(37, 20)
        Me.txthispruebassolicitadas_0.TabIndex = 373
        Me.txthispruebassolicitadas_0.Tag = "0"
        '
        'btnImprimirHistoria
        '
        Me.btnImprimirHistoria.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnImprimirHistoria.Location = New System.Drawing.Point(763, 1)
        Me.btnImprimirHistoria.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirHistoria.Name = "btnImprimirHistoria"
        Me.btnImprimirHistoria.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnImprimirHistoria.Size = New System.Drawing.Size(119, 23)
        Me.btnImprimirHistoria.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnImprimirHistoria.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimirHistoria.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimirHistoria.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnImprimirHistoria.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImprimirHistoria.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnImprimirHistoria.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnImprimirHistoria.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimirHistoria.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimirHistoria.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnImprimirHistoria.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnImprimirHistoria.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImprimirHistoria.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimirHistoria.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnImprimirHistoria.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimirHistoria.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimirHistoria.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnImprimirHistoria.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImprimirHistoria.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.btnImprimirHistoria.TabIndex = 17
        Me.btnImprimirHistoria.Values.Image = CType(resources.GetObject("btnImprimirHistoria.Values.Image"), System.Drawing.Image)
        Me.btnImprimirHistoria.Values.Text = "Imprimir Historia"
        '
        'CmTBtnImprimirHistoria
        '
        Me.CmTBtnImprimirHistoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmTBtnImprimirHistoria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralTStripMItem, Me.EPISelGeneral, Me.ToolStripSeparator1, Me.GinecologicaTStripMItem, Me.EPISelGinecologica, Me.ToolStripSeparator2, Me.ObstetricaTStripMItem, Me.EPISelObstetrica, Me.ToolStripSeparator4, Me.ExploracionORLTStripMItem, Me.EPISelORL})
        Me.CmTBtnImprimirHistoria.Name = "CmTBtnImprimir"
        Me.CmTBtnImprimirHistoria.Size = New System.Drawing.Size(279, 220)
        '
        'GeneralTStripMItem
        '
        Me.GeneralTStripMItem.Image = CType(resources.GetObject("GeneralTStripMItem.Image"), System.Drawing.Image)
        Me.GeneralTStripMItem.Name = "GeneralTStripMItem"
        Me.GeneralTStripMItem.Size = New System.Drawing.Size(278, 22)
        Me.GeneralTStripMItem.Text = "General"
        '
        'EPISelGeneral
        '
        Me.EPISelGeneral.Image = CType(resources.GetObject("EPISelGeneral.Image"), System.Drawing.Image)
        Me.EPISelGeneral.Name = "EPISelGeneral"
        Me.EPISelGeneral.Size = New System.Drawing.Size(278, 22)
        Me.EPISelGeneral.Text = "Solo Episodio seleccionado (General)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(275, 6)
        '
        'GinecologicaTStripMItem
        '
        Me.GinecologicaTStripMItem.Image = CType(resources.GetObject("GinecologicaTStripMItem.Image"), System.Drawing.Image)
        Me.GinecologicaTStripMItem.Name = "GinecologicaTStripMItem"
        Me.GinecologicaTStripMItem.Size = New System.Drawing.Size(278, 22)
        Me.GinecologicaTStripMItem.Text = "Ginecológica"
        '
        'EPISelGinecologica
        '
        Me.EPISelGinecologica.Image = CType(resources.GetObject("EPISelGinecologica.Image"), System.Drawing.Image)
        Me.EPISelGinecologica.Name = "EPISelGinecologica"
        Me.EPISelGinecologica.Size = New System.Drawing.Size(278, 22)
        Me.EPISelGinecologica.Text = "Solo Episodio seleccionado (Ginecológica)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(275, 6)
        '
        'ExploracionORLTStripMItem
        '
        Me.ExploracionORLTStripMItem.Image = CType(resources.GetObject("ExploracionORLTStripMItem.Image"), System.Drawing.Image)
        Me.ExploracionORLTStripMItem.Name = "ExploracionORLTStripMItem"
        Me.ExploracionORLTStripMItem.Size = New System.Drawing.Size(278, 22)
        Me.ExploracionORLTStripMItem.Text = "O.R.L."
        '
        'EPISelORL
        '
        Me.EPISelORL.Image = CType(resources.GetObject("EPISelORL.Image"), System.Drawing.Image)
        Me.EPISelORL.Name = "EPISelORL"
        Me.EPISelORL.Size = New System.Drawing.Size(278, 22)
        Me.EPISelORL.Text = "Solo Episodio seleccionado (ORL)"
        '
        'TBtnConsentimientos
        '
        Me.TBtnConsentimientos.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnConsentimientos.Location = New System.Drawing.Point(877, 1)
        Me.TBtnConsentimientos.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnConsentimientos.Name = "TBtnConsentimientos"
        Me.TBtnConsentimientos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnConsentimientos.Size = New System.Drawing.Size(112, 23)
        Me.TBtnConsentimientos.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConsentimientos.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConsentimientos.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnConsentimientos.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnConsentimientos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnConsentimientos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnConsentimientos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConsentimientos.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConsentimientos.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnConsentimientos.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnConsentimientos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnConsentimientos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnConsentimientos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnConsentimientos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConsentimientos.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConsentimientos.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnConsentimientos.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnConsentimientos.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnConsentimientos.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnConsentimientos.TabIndex = 18
        Me.TBtnConsentimientos.Values.Image = CType(resources.GetObject("TBtnConsentimientos.Values.Image"), System.Drawing.Image)
        Me.TBtnConsentimientos.Values.Text = "Consentimientos"
        '
        'CmTBtnConsentimientos
        '
        Me.CmTBtnConsentimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmTBtnConsentimientos.Name = "CmTBtnImprimir"
        Me.CmTBtnConsentimientos.Size = New System.Drawing.Size(61, 4)
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(3, 39)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx15.TabIndex = 86
        Me.LabelEx15.Text = "Entidad"
        Me.LabelEx15.Visible = False
        '
        'txtEntidad
        '
        Me.txtEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntidad.CbBuscarEntidad = Nothing
        Me.txtEntidad.CbBuscarPosicion = 0
        Me.txtEntidad.CbDecimals = CType(2, Byte)
        Me.txtEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEntidad.CbEsRequerido = False
        Me.txtEntidad.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txtEntidad.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txtEntidad.CbUserValues = Nothing
        Me.txtEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEntidad.Location = New System.Drawing.Point(3, 53)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.ReadOnly = True
        Me.txtEntidad.Size = New System.Drawing.Size(315, 20)
        Me.txtEntidad.TabIndex = 87
        Me.txtEntidad.Tag = "8"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.LabelEx19)
        Me.UiTabPage4.Controls.Add(Me.BtnBuscarEpisodioClinico_exploracionORL)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_8)
        Me.UiTabPage4.Controls.Add(Me.LabelEx22)
        Me.UiTabPage4.Controls.Add(Me.LabelEx18)
        Me.UiTabPage4.Controls.Add(Me.LabelEx16)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_4)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_5)
        Me.UiTabPage4.Controls.Add(Me.LabelEx17)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_3)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_6)
        Me.UiTabPage4.Controls.Add(Me.LabelEx20)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_2)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_1)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_0)
        Me.UiTabPage4.Controls.Add(Me.txthisexploracionclinicaorl_7)
        Me.UiTabPage4.Key = "hisexploracionclinicaorl"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage4.TabIndex = 120
        Me.UiTabPage4.Tag = "165"
        Me.UiTabPage4.Text = "Exploracion Clinica O.R.L."
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(44, 8)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx19.TabIndex = 391
        Me.LabelEx19.Text = "Episodio Clínico"
        '
        'txthisexploracionclinicaorl_8
        '
        Me.txthisexploracionclinicaorl_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_8.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthisexploracionclinicaorl_8.CbBuscarPosicion = 5
        Me.txthisexploracionclinicaorl_8.CbDecimals = CType(4, Byte)
        Me.txthisexploracionclinicaorl_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_8.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_8.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_8.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionclinicaorl_8.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_8.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_8.Location = New System.Drawing.Point(54, 24)
        Me.txthisexploracionclinicaorl_8.Multiline = True
        Me.txthisexploracionclinicaorl_8.Name = "txthisexploracionclinicaorl_8"
        Me.txthisexploracionclinicaorl_8.ReadOnly = True
        Me.txthisexploracionclinicaorl_8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_8.Size = New System.Drawing.Size(696, 43)
        Me.txthisexploracionclinicaorl_8.TabIndex = 393
        Me.txthisexploracionclinicaorl_8.Tag = "8"
        Me.txthisexploracionclinicaorl_8.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(16, 217)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(102, 13)
        Me.LabelEx22.TabIndex = 388
        Me.LabelEx22.Text = "Faringo - Laringe"
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(436, 140)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx18.TabIndex = 388
        Me.LabelEx18.Text = "Cuello"
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(16, 140)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(35, 13)
        Me.LabelEx16.TabIndex = 388
        Me.LabelEx16.Text = "Nariz"
        '
        'txthisexploracionclinicaorl_4
        '
        Me.txthisexploracionclinicaorl_4.BackColor = System.Drawing.Color.White
        Me.txthisexploracionclinicaorl_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_4.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_4.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_4.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_4.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_4.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_4.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionclinicaorl_4.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_4.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionclinicaorl_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_4.Location = New System.Drawing.Point(8, 233)
        Me.txthisexploracionclinicaorl_4.Multiline = True
        Me.txthisexploracionclinicaorl_4.Name = "txthisexploracionclinicaorl_4"
        Me.txthisexploracionclinicaorl_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_4.Size = New System.Drawing.Size(410, 51)
        Me.txthisexploracionclinicaorl_4.TabIndex = 387
        Me.txthisexploracionclinicaorl_4.Tag = "4"
        '
        'txthisexploracionclinicaorl_5
        '
        Me.txthisexploracionclinicaorl_5.BackColor = System.Drawing.Color.White
        Me.txthisexploracionclinicaorl_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_5.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_5.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_5.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_5.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_5.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_5.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionclinicaorl_5.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_5.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionclinicaorl_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_5.Location = New System.Drawing.Point(429, 86)
        Me.txthisexploracionclinicaorl_5.Multiline = True
        Me.txthisexploracionclinicaorl_5.Name = "txthisexploracionclinicaorl_5"
        Me.txthisexploracionclinicaorl_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_5.Size = New System.Drawing.Size(410, 51)
        Me.txthisexploracionclinicaorl_5.TabIndex = 387
        Me.txthisexploracionclinicaorl_5.Tag = "5"
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(436, 70)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx17.TabIndex = 385
        Me.LabelEx17.Text = "Cavidad Oral"
        '
        'txthisexploracionclinicaorl_3
        '
        Me.txthisexploracionclinicaorl_3.BackColor = System.Drawing.Color.White
        Me.txthisexploracionclinicaorl_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_3.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_3.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_3.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_3.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_3.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_3.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionclinicaorl_3.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_3.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionclinicaorl_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_3.Location = New System.Drawing.Point(9, 156)
        Me.txthisexploracionclinicaorl_3.Multiline = True
        Me.txthisexploracionclinicaorl_3.Name = "txthisexploracionclinicaorl_3"
        Me.txthisexploracionclinicaorl_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_3.Size = New System.Drawing.Size(410, 51)
        Me.txthisexploracionclinicaorl_3.TabIndex = 387
        Me.txthisexploracionclinicaorl_3.Tag = "3"
        '
        'txthisexploracionclinicaorl_6
        '
        Me.txthisexploracionclinicaorl_6.BackColor = System.Drawing.Color.White
        Me.txthisexploracionclinicaorl_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_6.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_6.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_6.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_6.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_6.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_6.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionclinicaorl_6.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_6.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionclinicaorl_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_6.Location = New System.Drawing.Point(429, 156)
        Me.txthisexploracionclinicaorl_6.Multiline = True
        Me.txthisexploracionclinicaorl_6.Name = "txthisexploracionclinicaorl_6"
        Me.txthisexploracionclinicaorl_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_6.Size = New System.Drawing.Size(410, 51)
        Me.txthisexploracionclinicaorl_6.TabIndex = 381
        Me.txthisexploracionclinicaorl_6.Tag = "6"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(16, 70)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(32, 13)
        Me.LabelEx20.TabIndex = 385
        Me.LabelEx20.Text = "Oido"
        '
        'txthisexploracionclinicaorl_2
        '
        Me.txthisexploracionclinicaorl_2.BackColor = System.Drawing.Color.White
        Me.txthisexploracionclinicaorl_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_2.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_2.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_2.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_2.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_2.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_2.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionclinicaorl_2.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_2.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionclinicaorl_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_2.Location = New System.Drawing.Point(11, 86)
        Me.txthisexploracionclinicaorl_2.Multiline = True
        Me.txthisexploracionclinicaorl_2.Name = "txthisexploracionclinicaorl_2"
        Me.txthisexploracionclinicaorl_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionclinicaorl_2.Size = New System.Drawing.Size(410, 51)
        Me.txthisexploracionclinicaorl_2.TabIndex = 381
        Me.txthisexploracionclinicaorl_2.Tag = "2"
        '
        'txthisexploracionclinicaorl_1
        '
        Me.txthisexploracionclinicaorl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_1.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_1.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_1.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_1.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_1.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_1.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionclinicaorl_1.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_1.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_1.Location = New System.Drawing.Point(189, 86)
        Me.txthisexploracionclinicaorl_1.Name = "txthisexploracionclinicaorl_1"
        Me.txthisexploracionclinicaorl_1.ReadOnly = True
        Me.txthisexploracionclinicaorl_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionclinicaorl_1.TabIndex = 390
        Me.txthisexploracionclinicaorl_1.Tag = "1"
        '
        'txthisexploracionclinicaorl_0
        '
        Me.txthisexploracionclinicaorl_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_0.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_0.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_0.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_0.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_0.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_0.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionclinicaorl_0.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_0.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_0.Location = New System.Drawing.Point(146, 86)
        Me.txthisexploracionclinicaorl_0.Name = "txthisexploracionclinicaorl_0"
        Me.txthisexploracionclinicaorl_0.ReadOnly = True
        Me.txthisexploracionclinicaorl_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionclinicaorl_0.TabIndex = 389
        Me.txthisexploracionclinicaorl_0.Tag = "0"
        '
        'txthisexploracionclinicaorl_7
        '
        Me.txthisexploracionclinicaorl_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionclinicaorl_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionclinicaorl_7.CbBuscarEntidad = Nothing
        Me.txthisexploracionclinicaorl_7.CbBuscarPosicion = 0
        Me.txthisexploracionclinicaorl_7.CbDecimals = CType(2, Byte)
        Me.txthisexploracionclinicaorl_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionclinicaorl_7.CbEsRequerido = False
        Me.txthisexploracionclinicaorl_7.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionclinicaorl_7.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionclinicaorl_7.CbUserValues = Nothing
        Me.txthisexploracionclinicaorl_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionclinicaorl_7.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionclinicaorl_7.Location = New System.Drawing.Point(702, 24)
        Me.txthisexploracionclinicaorl_7.Name = "txthisexploracionclinicaorl_7"
        Me.txthisexploracionclinicaorl_7.ReadOnly = True
        Me.txthisexploracionclinicaorl_7.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionclinicaorl_7.TabIndex = 394
        Me.txthisexploracionclinicaorl_7.Tag = "7"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.LabelEx29)
        Me.UiTabPage5.Controls.Add(Me.LabelEx24)
        Me.UiTabPage5.Controls.Add(Me.BtnBuscarEpisodioClinico_exploracionGine)
        Me.UiTabPage5.Controls.Add(Me.LabelEx23)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_5)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_3)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_2)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_1)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_0)
        Me.UiTabPage5.Controls.Add(Me.txthisexploracionginecologica_4)
        Me.UiTabPage5.Key = "hisexploracionginecologica"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage5.TabIndex = 121
        Me.UiTabPage5.Tag = "166"
        Me.UiTabPage5.Text = "Exploracion Ginecologica"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(50, 9)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx29.TabIndex = 394
        Me.LabelEx29.Text = "Episodio Clínico"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(28, 82)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx24.TabIndex = 372
        Me.LabelEx24.Text = "Exploración"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(28, 168)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx23.TabIndex = 372
        Me.LabelEx23.Text = "Ecografia"
        '
        'txthisexploracionginecologica_5
        '
        Me.txthisexploracionginecologica_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_5.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthisexploracionginecologica_5.CbBuscarPosicion = 5
        Me.txthisexploracionginecologica_5.CbDecimals = CType(4, Byte)
        Me.txthisexploracionginecologica_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_5.CbEsRequerido = False
        Me.txthisexploracionginecologica_5.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_5.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionginecologica_5.CbUserValues = Nothing
        Me.txthisexploracionginecologica_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_5.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_5.Location = New System.Drawing.Point(53, 25)
        Me.txthisexploracionginecologica_5.Multiline = True
        Me.txthisexploracionginecologica_5.Name = "txthisexploracionginecologica_5"
        Me.txthisexploracionginecologica_5.ReadOnly = True
        Me.txthisexploracionginecologica_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionginecologica_5.Size = New System.Drawing.Size(696, 43)
        Me.txthisexploracionginecologica_5.TabIndex = 396
        Me.txthisexploracionginecologica_5.Tag = "5"
        Me.txthisexploracionginecologica_5.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txthisexploracionginecologica_3
        '
        Me.txthisexploracionginecologica_3.BackColor = System.Drawing.Color.White
        Me.txthisexploracionginecologica_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_3.CbBuscarEntidad = Nothing
        Me.txthisexploracionginecologica_3.CbBuscarPosicion = 0
        Me.txthisexploracionginecologica_3.CbDecimals = CType(2, Byte)
        Me.txthisexploracionginecologica_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_3.CbEsRequerido = False
        Me.txthisexploracionginecologica_3.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_3.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionginecologica_3.CbUserValues = Nothing
        Me.txthisexploracionginecologica_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_3.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionginecologica_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_3.Location = New System.Drawing.Point(25, 184)
        Me.txthisexploracionginecologica_3.Multiline = True
        Me.txthisexploracionginecologica_3.Name = "txthisexploracionginecologica_3"
        Me.txthisexploracionginecologica_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionginecologica_3.Size = New System.Drawing.Size(724, 58)
        Me.txthisexploracionginecologica_3.TabIndex = 371
        Me.txthisexploracionginecologica_3.Tag = "3"
        '
        'txthisexploracionginecologica_2
        '
        Me.txthisexploracionginecologica_2.BackColor = System.Drawing.Color.White
        Me.txthisexploracionginecologica_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_2.CbBuscarEntidad = Nothing
        Me.txthisexploracionginecologica_2.CbBuscarPosicion = 0
        Me.txthisexploracionginecologica_2.CbDecimals = CType(2, Byte)
        Me.txthisexploracionginecologica_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_2.CbEsRequerido = False
        Me.txthisexploracionginecologica_2.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_2.CbTipoTexto = CLPTextBox.TipTexto.TipTextoMayusculas
        Me.txthisexploracionginecologica_2.CbUserValues = Nothing
        Me.txthisexploracionginecologica_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_2.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionginecologica_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_2.Location = New System.Drawing.Point(25, 98)
        Me.txthisexploracionginecologica_2.Multiline = True
        Me.txthisexploracionginecologica_2.Name = "txthisexploracionginecologica_2"
        Me.txthisexploracionginecologica_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionginecologica_2.Size = New System.Drawing.Size(724, 58)
        Me.txthisexploracionginecologica_2.TabIndex = 371
        Me.txthisexploracionginecologica_2.Tag = "2"
        '
        'txthisexploracionginecologica_1
        '
        Me.txthisexploracionginecologica_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_1.CbBuscarEntidad = Nothing
        Me.txthisexploracionginecologica_1.CbBuscarPosicion = 0
        Me.txthisexploracionginecologica_1.CbDecimals = CType(2, Byte)
        Me.txthisexploracionginecologica_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_1.CbEsRequerido = False
        Me.txthisexploracionginecologica_1.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_1.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionginecologica_1.CbUserValues = Nothing
        Me.txthisexploracionginecologica_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_1.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_1.Location = New System.Drawing.Point(220, 99)
        Me.txthisexploracionginecologica_1.Name = "txthisexploracionginecologica_1"
        Me.txthisexploracionginecologica_1.ReadOnly = True
        Me.txthisexploracionginecologica_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionginecologica_1.TabIndex = 374
        Me.txthisexploracionginecologica_1.Tag = "1"
        '
        'txthisexploracionginecologica_0
        '
        Me.txthisexploracionginecologica_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_0.CbBuscarEntidad = Nothing
        Me.txthisexploracionginecologica_0.CbBuscarPosicion = 0
        Me.txthisexploracionginecologica_0.CbDecimals = CType(2, Byte)
        Me.txthisexploracionginecologica_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_0.CbEsRequerido = False
        Me.txthisexploracionginecologica_0.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_0.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionginecologica_0.CbUserValues = Nothing
        Me.txthisexploracionginecologica_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_0.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_0.Location = New System.Drawing.Point(177, 99)
        Me.txthisexploracionginecologica_0.Name = "txthisexploracionginecologica_0"
        Me.txthisexploracionginecologica_0.ReadOnly = True
        Me.txthisexploracionginecologica_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionginecologica_0.TabIndex = 373
        Me.txthisexploracionginecologica_0.Tag = "0"
        '
        'txthisexploracionginecologica_4
        '
        Me.txthisexploracionginecologica_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionginecologica_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionginecologica_4.CbBuscarEntidad = Nothing
        Me.txthisexploracionginecologica_4.CbBuscarPosicion = 0
        Me.txthisexploracionginecologica_4.CbDecimals = CType(2, Byte)
        Me.txthisexploracionginecologica_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionginecologica_4.CbEsRequerido = False
        Me.txthisexploracionginecologica_4.CbFormat = CLPTextBox.tbFormats.Sin_Formato
        Me.txthisexploracionginecologica_4.CbTipoTexto = CLPTextBox.TipTexto.TipTextoLibre
        Me.txthisexploracionginecologica_4.CbUserValues = Nothing
        Me.txthisexploracionginecologica_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionginecologica_4.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionginecologica_4.Location = New System.Drawing.Point(691, 25)
        Me.txthisexploracionginecologica_4.Name = "txthisexploracionginecologica_4"
        Me.txthisexploracionginecologica_4.ReadOnly = True
    End Sub

End Class
