Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamiento))
        Me.dtViernes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtViernes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtViernes.Location = New System.Drawing.Point(67, 136)
        Me.dtViernes.Name = "dtViernes"
        Me.dtViernes.ShowCheckBox = True
        Me.dtViernes.ShowUpDown = True
        Me.dtViernes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtViernes, Nothing)
        Me.dtViernes.TabIndex = 423423503
        Me.dtViernes.Tag = "5"
        '
        'dtJueves
        '
        Me.dtJueves.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtJueves.CustomFormat = "HH:mm"
        Me.dtJueves.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtJueves.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtJueves.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJueves.Location = New System.Drawing.Point(67, 112)
        Me.dtJueves.Name = "dtJueves"
        Me.dtJueves.ShowCheckBox = True
        Me.dtJueves.ShowUpDown = True
        Me.dtJueves.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtJueves, Nothing)
        Me.dtJueves.TabIndex = 423423503
        Me.dtJueves.Tag = "4"
        '
        'dtMiercoles
        '
        Me.dtMiercoles.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtMiercoles.CustomFormat = "HH:mm"
        Me.dtMiercoles.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtMiercoles.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtMiercoles.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMiercoles.Location = New System.Drawing.Point(67, 87)
        Me.dtMiercoles.Name = "dtMiercoles"
        Me.dtMiercoles.ShowCheckBox = True
        Me.dtMiercoles.ShowUpDown = True
        Me.dtMiercoles.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtMiercoles, Nothing)
        Me.dtMiercoles.TabIndex = 423423503
        Me.dtMiercoles.Tag = "3"
        '
        'dtMartes
        '
        Me.dtMartes.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtMartes.CustomFormat = "HH:mm"
        Me.dtMartes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtMartes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtMartes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMartes.Location = New System.Drawing.Point(67, 62)
        Me.dtMartes.Name = "dtMartes"
        Me.dtMartes.ShowCheckBox = True
        Me.dtMartes.ShowUpDown = True
        Me.dtMartes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtMartes, Nothing)
        Me.dtMartes.TabIndex = 423423503
        Me.dtMartes.Tag = "2"
        '
        'dtLunes
        '
        Me.dtLunes.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtLunes.CustomFormat = "HH:mm"
        Me.dtLunes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtLunes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtLunes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtLunes.Location = New System.Drawing.Point(67, 38)
        Me.dtLunes.Name = "dtLunes"
        Me.dtLunes.ShowCheckBox = True
        Me.dtLunes.ShowUpDown = True
        Me.dtLunes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtLunes, Nothing)
        Me.dtLunes.TabIndex = 423423503
        Me.dtLunes.Tag = "1"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(8, 20)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx25, Nothing)
        Me.LabelEx25.TabIndex = 423423501
        Me.LabelEx25.Text = "Sesiones"
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(470, 14)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(90, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx40, Nothing)
        Me.LabelEx40.TabIndex = 423423543
        Me.LabelEx40.Text = "Observaciones"
        '
        'txtMedico
        '
        Me.txtMedico.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedico.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedico.CbBuscarEntidad = "Cliente"
        Me.txtMedico.CbBuscarPosicion = 1
        Me.txtMedico.CbDecimals = CType(2, Byte)
        Me.txtMedico.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtMedico.CbEsRequerido = False
        Me.txtMedico.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtMedico.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtMedico.CbUserValues = Nothing
        Me.txtMedico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtMedico.ForeColor = System.Drawing.Color.Red
        Me.txtMedico.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtMedico.Location = New System.Drawing.Point(35, 229)
        Me.txtMedico.Name = "txtMedico"
        Me.txtMedico.ReadOnly = True
        Me.txtMedico.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtMedico, Nothing)
        Me.txtMedico.TabIndex = 423423541
        Me.txtMedico.Tag = "4"
        '
        'txtFisio
        '
        Me.txtFisio.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFisio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFisio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFisio.CbBuscarEntidad = "Cliente"
        Me.txtFisio.CbBuscarPosicion = 1
        Me.txtFisio.CbDecimals = CType(2, Byte)
        Me.txtFisio.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtFisio.CbEsRequerido = False
        Me.txtFisio.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtFisio.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtFisio.CbUserValues = Nothing
        Me.txtFisio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFisio.ForeColor = System.Drawing.Color.Red
        Me.txtFisio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtFisio.Location = New System.Drawing.Point(35, 304)
        Me.txtFisio.Name = "txtFisio"
        Me.txtFisio.ReadOnly = True
        Me.txtFisio.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtFisio, Nothing)
        Me.txtFisio.TabIndex = 423423541
        Me.txtFisio.Tag = "4"
        '
        'LabelEx51
        '
        Me.LabelEx51.AutoSize = True
        Me.LabelEx51.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx51.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx51.Location = New System.Drawing.Point(37, 215)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx51, Nothing)
        Me.LabelEx51.TabIndex = 423423538
        Me.LabelEx51.Text = "Medico"
        '
        'txtConcepto
        '
        Me.txtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConcepto.CbBuscarEntidad = "Cliente"
        Me.txtConcepto.CbBuscarPosicion = 1
        Me.txtConcepto.CbDecimals = CType(2, Byte)
        Me.txtConcepto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtConcepto.CbEsRequerido = False
        Me.txtConcepto.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtConcepto.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtConcepto.CbUserValues = Nothing
        Me.txtConcepto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtConcepto.ForeColor = System.Drawing.Color.Red
        Me.txtConcepto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtConcepto.Location = New System.Drawing.Point(36, 266)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.ReadOnly = True
        Me.txtConcepto.Size = New System.Drawing.Size(315, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtConcepto, Nothing)
        Me.txtConcepto.TabIndex = 423423540
        Me.txtConcepto.Tag = "4"
        '
        'btnBuscarMedico
        '
        Me.btnBuscarMedico.Location = New System.Drawing.Point(5, 228)
        Me.btnBuscarMedico.Name = "btnBuscarMedico"
        Me.btnBuscarMedico.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarMedico.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarMedico.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarMedico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarMedico.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarMedico.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarMedico.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarMedico.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarMedico, Nothing)
        Me.btnBuscarMedico.TabIndex = 423423536
        Me.btnBuscarMedico.Tag = "personal"
        Me.btnBuscarMedico.Values.Text = ""
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(33, 289)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(89, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx23, Nothing)
        Me.LabelEx23.TabIndex = 423423538
        Me.LabelEx23.Text = "Fisioterapeuta"
        '
        'btnBuscarFisio
        '
        Me.btnBuscarFisio.Location = New System.Drawing.Point(5, 304)
        Me.btnBuscarFisio.Name = "btnBuscarFisio"
        Me.btnBuscarFisio.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarFisio.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarFisio.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarFisio.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarFisio.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarFisio.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarFisio.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarFisio.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarFisio, Nothing)
        Me.btnBuscarFisio.TabIndex = 423423536
        Me.btnBuscarFisio.Tag = "personal"
        Me.btnBuscarFisio.Values.Text = ""
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(33, 253)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(60, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx22, Nothing)
        Me.LabelEx22.TabIndex = 423423539
        Me.LabelEx22.Text = "Concepto"
        '
        'btnBuscarConcepto
        '
        Me.btnBuscarConcepto.Location = New System.Drawing.Point(5, 265)
        Me.btnBuscarConcepto.Name = "btnBuscarConcepto"
        Me.btnBuscarConcepto.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarConcepto.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarConcepto.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarConcepto.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarConcepto, Nothing)
        Me.btnBuscarConcepto.TabIndex = 423423537
        Me.btnBuscarConcepto.Tag = "cntfacturable"
        Me.btnBuscarConcepto.Values.Text = ""
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(442, 67)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(94, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx18, Nothing)
        Me.LabelEx18.TabIndex = 423423532
        Me.LabelEx18.Text = "Nº Autorizacion"
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(334, 67)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(86, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx17, Nothing)
        Me.LabelEx17.TabIndex = 423423531
        Me.LabelEx17.Text = "Nº Expediente"
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(222, 67)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(83, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx15, Nothing)
        Me.LabelEx15.TabIndex = 423423533
        Me.LabelEx15.Text = "Nº Seg. Social"
        '
        'txtEntidad
        '
        Me.txtEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntidad.CbBuscarEntidad = "Cliente"
        Me.txtEntidad.CbBuscarPosicion = 1
        Me.txtEntidad.CbDecimals = CType(2, Byte)
        Me.txtEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEntidad.CbEsRequerido = False
        Me.txtEntidad.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtEntidad.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtEntidad.CbUserValues = Nothing
        Me.txtEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEntidad.Location = New System.Drawing.Point(35, 121)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.ReadOnly = True
        Me.txtEntidad.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtEntidad, Nothing)
        Me.txtEntidad.TabIndex = 423423517
        Me.txtEntidad.Tag = "4"
        '
        'txtEpisodioClinico
        '
        Me.txtEpisodioClinico.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEpisodioClinico.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEpisodioClinico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEpisodioClinico.CbBuscarEntidad = "Cliente"
        Me.txtEpisodioClinico.CbBuscarPosicion = 1
        Me.txtEpisodioClinico.CbDecimals = CType(2, Byte)
        Me.txtEpisodioClinico.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEpisodioClinico.CbEsRequerido = False
        Me.txtEpisodioClinico.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtEpisodioClinico.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtEpisodioClinico.CbUserValues = Nothing
        Me.txtEpisodioClinico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEpisodioClinico.ForeColor = System.Drawing.Color.Red
        Me.txtEpisodioClinico.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEpisodioClinico.Location = New System.Drawing.Point(35, 193)
        Me.txtEpisodioClinico.Name = "txtEpisodioClinico"
        Me.txtEpisodioClinico.ReadOnly = True
        Me.txtEpisodioClinico.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtEpisodioClinico, Nothing)
        Me.txtEpisodioClinico.TabIndex = 423423518
        Me.txtEpisodioClinico.Tag = "4"
        '
        'txtPaciente
        '
        Me.txtPaciente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaciente.CbBuscarEntidad = "Cliente"
        Me.txtPaciente.CbBuscarPosicion = 1
        Me.txtPaciente.CbDecimals = CType(2, Byte)
        Me.txtPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPaciente.CbEsRequerido = False
        Me.txtPaciente.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtPaciente.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtPaciente.CbUserValues = Nothing
        Me.txtPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPaciente.ForeColor = System.Drawing.Color.Red
        Me.txtPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPaciente.Location = New System.Drawing.Point(83, 157)
        Me.txtPaciente.Name = "txtPaciente"
        Me.txtPaciente.ReadOnly = True
        Me.txtPaciente.Size = New System.Drawing.Size(268, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtPaciente, Nothing)
        Me.txtPaciente.TabIndex = 423423516
        Me.txtPaciente.Tag = "4"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(104, 67)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx7, Nothing)
        Me.LabelEx7.TabIndex = 423423526
        Me.LabelEx7.Text = "Fecha fin"
        '
        'LabelEx55
        '
        Me.LabelEx55.AutoSize = True
        Me.LabelEx55.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx55.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx55.Location = New System.Drawing.Point(556, 67)
        Me.LabelEx55.Name = "LabelEx55"
        Me.LabelEx55.Size = New System.Drawing.Size(100, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx55, Nothing)
        Me.LabelEx55.TabIndex = 423423528
        Me.LabelEx55.Text = "Fecha Alta Hosp."
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(662, 67)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(56, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx36, Nothing)
        Me.LabelEx36.TabIndex = 423423528
        Me.LabelEx36.Text = "Fecha IQ"
        '
        'LabelEx44
        '
        Me.LabelEx44.AutoSize = True
        Me.LabelEx44.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.Location = New System.Drawing.Point(5, 67)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.Size = New System.Drawing.Size(72, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx44, Nothing)
        Me.LabelEx44.TabIndex = 423423528
        Me.LabelEx44.Text = "Fecha inicio"
        '
        'dtFecFin
        '
        Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFin.Checked = False
        Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFin.Location = New System.Drawing.Point(106, 81)
        Me.dtFecFin.Name = "dtFecFin"
        Me.dtFecFin.ShowCheckBox = True
        Me.dtFecFin.Size = New System.Drawing.Size(113, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecFin, Nothing)
        Me.dtFecFin.TabIndex = 423423522
        Me.dtFecFin.Tag = "5"
        '
        'dtFechaAH
        '
        Me.dtFechaAH.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaAH.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaAH.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaAH.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaAH.Location = New System.Drawing.Point(559, 81)
        Me.dtFechaAH.Name = "dtFechaAH"
        Me.dtFechaAH.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFechaAH, Nothing)
        Me.dtFechaAH.TabIndex = 423423523
        Me.dtFechaAH.Tag = "4"
        '
        'dtFechaIQ
        '
        Me.dtFechaIQ.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaIQ.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaIQ.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaIQ.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaIQ.Location = New System.Drawing.Point(665, 81)
        Me.dtFechaIQ.Name = "dtFechaIQ"
        Me.dtFechaIQ.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFechaIQ, Nothing)
        Me.dtFechaIQ.TabIndex = 423423523
        Me.dtFechaIQ.Tag = "4"
        '
        'dtFecIni
        '
        Me.dtFecIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecIni.Location = New System.Drawing.Point(7, 81)
        Me.dtFecIni.Name = "dtFecIni"
        Me.dtFecIni.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecIni, Nothing)
        Me.dtFecIni.TabIndex = 423423523
        Me.dtFecIni.Tag = "4"
        '
        'txtNumAutorizacion
        '
        Me.txtNumAutorizacion.BackColor = System.Drawing.Color.White
        Me.txtNumAutorizacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumAutorizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumAutorizacion.CbBuscarEntidad = Nothing
        Me.txtNumAutorizacion.CbBuscarPosicion = 0
        Me.txtNumAutorizacion.CbDecimals = CType(2, Byte)
        Me.txtNumAutorizacion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumAutorizacion.CbEsRequerido = False
        Me.txtNumAutorizacion.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumAutorizacion.CbTipoTexto = CLPTextBox.TipTexto.Text
        Me.txtNumAutorizacion.CbUserValues = Nothing
        Me.txtNumAutorizacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumAutorizacion.ForeColor = System.Drawing.Color.Black
        Me.txtNumAutorizacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumAutorizacion.Location = New System.Drawing.Point(443, 80)
        Me.txtNumAutorizacion.MaxLength = 50
        Me.txtNumAutorizacion.Name = "txtNumAutorizacion"
        Me.txtNumAutorizacion.Size = New System.Drawing.Size(104, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumAutorizacion, Nothing)
        Me.txtNumAutorizacion.TabIndex = 2
        Me.txtNumAutorizacion.Tag = "1"
        '
        'txtNumExpediente
        '
        Me.txtNumExpediente.BackColor = System.Drawing.Color.White
        Me.txtNumExpediente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumExpediente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumExpediente.CbBuscarEntidad = Nothing
        Me.txtNumExpediente.CbBuscarPosicion = 0
        Me.txtNumExpediente.CbDecimals = CType(2, Byte)
        Me.txtNumExpediente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumExpediente.CbEsRequerido = False
        Me.txtNumExpediente.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumExpediente.CbTipoTexto = CLPTextBox.TipTexto.Text
        Me.txtNumExpediente.CbUserValues = Nothing
        Me.txtNumExpediente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumExpediente.ForeColor = System.Drawing.Color.Black
        Me.txtNumExpediente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumExpediente.Location = New System.Drawing.Point(335, 80)
        Me.txtNumExpediente.MaxLength = 50
        Me.txtNumExpediente.Name = "txtNumExpediente"
        Me.txtNumExpediente.Size = New System.Drawing.Size(104, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumExpediente, Nothing)
        Me.txtNumExpediente.TabIndex = 1
        Me.txtNumExpediente.Tag = "1"
        '
        'txtNumSS
        '
        Me.txtNumSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSS.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumSS.CbBuscarEntidad = Nothing
        Me.txtNumSS.CbBuscarPosicion = 0
        Me.txtNumSS.CbDecimals = CType(2, Byte)
        Me.txtNumSS.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumSS.CbEsRequerido = False
        Me.txtNumSS.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumSS.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtNumSS.CbUserValues = Nothing
        Me.txtNumSS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumSS.ForeColor = System.Drawing.Color.Red
        Me.txtNumSS.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumSS.Location = New System.Drawing.Point(225, 80)
        Me.txtNumSS.MaxLength = 50
        Me.txtNumSS.Name = "txtNumSS"
        Me.txtNumSS.ReadOnly = True
        Me.txtNumSS.Size = New System.Drawing.Size(107, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumSS, Nothing)
        Me.txtNumSS.TabIndex = 423423512
        Me.txtNumSS.Tag = "1"
        '
        'text_24
        '
        Me.text_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_24.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_24.CbBuscarEntidad = "CfgContador"
        Me.text_24.CbBuscarPosicion = 1
        Me.text_24.CbDecimals = CType(2, Byte)
        Me.text_24.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_24.CbEsRequerido = False
        Me.text_24.CbFormat = CLPTextBox.tbFormats.Normal
        Me.text_24.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_24.CbUserValues = Nothing
        Me.text_24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_24.ForeColor = System.Drawing.Color.Red
        Me.text_24.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_24.Location = New System.Drawing.Point(7, 40)
        Me.text_24.Name = "text_24"
        Me.text_24.ReadOnly = True
        Me.text_24.Size = New System.Drawing.Size(16, 20)
        Me.ToolTipController1.SetSuperTip(Me.text_24, Nothing)
        Me.text_24.TabIndex = 423423514
        Me.text_24.Tag = "24"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(32, 108)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx5, Nothing)
        Me.LabelEx5.TabIndex = 423423508
        Me.LabelEx5.Text = "Entidad"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(6, 14)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(94, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx1, Nothing)
        Me.LabelEx1.TabIndex = 423423513
        Me.LabelEx1.Text = "Nº Tratamiento"
        Me.LabelEx1.Visible = False
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(37, 180)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(91, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx21, Nothing)
        Me.LabelEx21.TabIndex = 423423506
        Me.LabelEx21.Text = "Episodio clinico"
        '
        'btnBuscarEntidad
        '
        Me.btnBuscarEntidad.Location = New System.Drawing.Point(5, 120)
        Me.btnBuscarEntidad.Name = "btnBuscarEntidad"
        Me.btnBuscarEntidad.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarEntidad.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarEntidad.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarEntidad.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarEntidad, Nothing)
        Me.btnBuscarEntidad.TabIndex = 43333333
        Me.btnBuscarEntidad.Tag = "entfacturable"
        Me.btnBuscarEntidad.Values.Text = ""
        '
        'btnBuscarEpisodio
        '
        Me.btnBuscarEpisodio.Location = New System.Drawing.Point(5, 193)
        Me.btnBuscarEpisodio.Name = "btnBuscarEpisodio"
        Me.btnBuscarEpisodio.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarEpisodio.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEpisodio.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarEpisodio.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEpisodio.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarEpisodio.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEpisodio.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEpisodio.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarEpisodio, Nothing)
        Me.btnBuscarEpisodio.TabIndex = 423423500
        Me.btnBuscarEpisodio.Tag = "episodio"
        Me.btnBuscarEpisodio.Values.Text = ""
    End Sub

End Class
