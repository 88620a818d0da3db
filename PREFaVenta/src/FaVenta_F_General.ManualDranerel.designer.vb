Partial Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FaVenta_F_General))
        '
        'text_35
        '
        Me.text_35.CbUserValues = Nothing
        Me.text_35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_35.ForeColor = System.Drawing.Color.Red
        Me.text_35.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_35.Location = New System.Drawing.Point(34, 50)
        Me.text_35.Name = "text_35"
        Me.text_35.ReadOnly = True
        Me.text_35.Size = New System.Drawing.Size(278, 20)
        Me.text_35.TabIndex = 10295
        Me.text_35.Tag = ""
        '
        'text_38
        '
        Me.text_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_38.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_38.CbBuscarEntidad = "tipdiapago"
        Me.text_38.CbBuscarPosicion = 1
        Me.text_38.CbDecimals = CType(2, Byte)
        Me.text_38.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_38.CbEsRequerido = False
        Me.text_38.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_38.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_38.CbUserValues = Nothing
        Me.text_38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_38.ForeColor = System.Drawing.Color.Red
        Me.text_38.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_38.Location = New System.Drawing.Point(358, 86)
        Me.text_38.Name = "text_38"
        Me.text_38.ReadOnly = True
        Me.text_38.Size = New System.Drawing.Size(71, 20)
        Me.text_38.TabIndex = 4324260
        '
        'text_37
        '
        Me.text_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_37.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_37.CbBuscarEntidad = "cnpago"
        Me.text_37.CbBuscarPosicion = 1
        Me.text_37.CbDecimals = CType(2, Byte)
        Me.text_37.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_37.CbEsRequerido = False
        Me.text_37.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_37.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_37.CbUserValues = Nothing
        Me.text_37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_37.ForeColor = System.Drawing.Color.Red
        Me.text_37.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_37.Location = New System.Drawing.Point(466, 87)
        Me.text_37.Name = "text_37"
        Me.text_37.ReadOnly = True
        Me.text_37.Size = New System.Drawing.Size(109, 20)
        Me.text_37.TabIndex = 4324257
        '
        'text_40
        '
        Me.text_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_40.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_40.CbBuscarEntidad = "paciente"
        Me.text_40.CbBuscarPosicion = 1
        Me.text_40.CbDecimals = CType(2, Byte)
        Me.text_40.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_40.CbEsRequerido = False
        Me.text_40.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_40.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_40.CbUserValues = Nothing
        Me.text_40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_40.ForeColor = System.Drawing.Color.Red
        Me.text_40.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_40.Location = New System.Drawing.Point(355, 50)
        Me.text_40.Name = "text_40"
        Me.text_40.ReadOnly = True
        Me.text_40.Size = New System.Drawing.Size(348, 20)
        Me.text_40.TabIndex = 4324326
        Me.text_40.Tag = ""
        '
        'text_39
        '
        Me.text_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_39.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_39.CbBuscarEntidad = ""
        Me.text_39.CbBuscarPosicion = 0
        Me.text_39.CbDecimals = CType(2, Byte)
        Me.text_39.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_39.CbEsRequerido = False
        Me.text_39.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_39.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_39.CbUserValues = Nothing
        Me.text_39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_39.ForeColor = System.Drawing.Color.Red
        Me.text_39.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_39.Location = New System.Drawing.Point(582, 12)
        Me.text_39.Name = "text_39"
        Me.text_39.ReadOnly = True
        Me.text_39.Size = New System.Drawing.Size(121, 20)
        Me.text_39.TabIndex = 4324327
        Me.text_39.Tag = ""
        '
        'text_34
        '
        Me.text_34.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text_34.Location = New System.Drawing.Point(362, 53)
        Me.text_34.Name = "text_34"
        Me.text_34.Size = New System.Drawing.Size(45, 11)
        Me.text_34.TabIndex = 4324328
        Me.text_34.Tag = "34"
        Me.text_34.Text = "-"
        Me.text_34.VisualStyle = CType(1, Janus.Windows.UI.VisualStyle)
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.BtnCambio)
        Me.UiTabPage1.Controls.Add(Me.txtfaventamanual_2)
        Me.UiTabPage1.Controls.Add(Me.txtfaventamaterial_1)
        Me.UiTabPage1.Controls.Add(Me.txtfaventamaterial_0)
        Me.UiTabPage1.Controls.Add(Me.LabelEx76)
        Me.UiTabPage1.Controls.Add(Me.LabelEx75)
        Me.UiTabPage1.Controls.Add(Me.LabelEx52)
        Me.UiTabPage1.Controls.Add(Me.LabelEx48)
        Me.UiTabPage1.Controls.Add(Me.chkfaventamanual_6)
        Me.UiTabPage1.Controls.Add(Me.cmbfaventamanual_3)
        Me.UiTabPage1.Controls.Add(Me.txtfaventamanual_5)
        Me.UiTabPage1.Controls.Add(Me.txtfaventamanual_4)
        Me.UiTabPage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTabPage1.Key = "faventamanual"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(797, 326)
        Me.UiTabPage1.TabIndex = 10
        Me.UiTabPage1.Tag = "175"
        Me.UiTabPage1.Text = "Manual Dranerel"
        '
        'BtnCambio
        '
        Me.BtnCambio.Location = New System.Drawing.Point(335, 40)
        Me.BtnCambio.Name = "BtnCambio"
        Me.BtnCambio.Size = New System.Drawing.Size(26, 21)
        Me.BtnCambio.StateDisabled.Back.Image = CType(resources.GetObject("BtnCambio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnCambio.StateDisabled.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnCambio.StateNormal.Back.Image = CType(resources.GetObject("BtnCambio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnCambio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnCambio.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnCambio.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnCambio.StateNormal.Border.Image = CType(resources.GetObject("BtnCambio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnCambio.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnCambio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCambio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnCambio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCambio.StatePressed.Back.Image = CType(resources.GetObject("BtnCambio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnCambio.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnCambio.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnCambio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCambio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnCambio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCambio.StateTracking.Back.Image = CType(resources.GetObject("BtnCambio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnCambio.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnCambio.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnCambio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCambio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnCambio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCambio.TabIndex = 10359
        Me.BtnCambio.Values.Text = ""
        '
        'txtfaventamanual_2
        '
        Me.txtfaventamanual_2.BackColor = System.Drawing.Color.White
        Me.txtfaventamanual_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamanual_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventamanual_2.CbBuscarEntidad = ""
        Me.txtfaventamanual_2.CbBuscarPosicion = 0
        Me.txtfaventamanual_2.CbDecimals = CType(2, Byte)
        Me.txtfaventamanual_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventamanual_2.CbEsRequerido = False
        Me.txtfaventamanual_2.CbFormat = CLPTextBox.tbFormats.Decimal2
        Me.txtfaventamanual_2.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtfaventamanual_2.CbUserValues = Nothing
        Me.txtfaventamanual_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventamanual_2.ForeColor = System.Drawing.Color.Black
        Me.txtfaventamanual_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventamanual_2.Location = New System.Drawing.Point(32, 41)
        Me.txtfaventamanual_2.Name = "txtfaventamanual_2"
        Me.txtfaventamanual_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventamanual_2.Size = New System.Drawing.Size(63, 20)
        Me.txtfaventamanual_2.TabIndex = 2
        Me.txtfaventamanual_2.Tag = "2"
        Me.txtfaventamanual_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventamaterial_1
        '
        Me.txtfaventamaterial_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamaterial_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamaterial_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventamaterial_1.CbBuscarEntidad = "empbanco"
        Me.txtfaventamaterial_1.CbBuscarPosicion = 1
        Me.txtfaventamaterial_1.CbDecimals = CType(2, Byte)
        Me.txtfaventamaterial_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventamaterial_1.CbEsRequerido = False
        Me.txtfaventamaterial_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtfaventamaterial_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtfaventamaterial_1.CbUserValues = Nothing
        Me.txtfaventamaterial_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventamaterial_1.ForeColor = System.Drawing.Color.Red
        Me.txtfaventamaterial_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventamaterial_1.Location = New System.Drawing.Point(55, 41)
        Me.txtfaventamaterial_1.Name = "txtfaventamaterial_1"
        Me.txtfaventamaterial_1.ReadOnly = True
        Me.txtfaventamaterial_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventamaterial_1.Size = New System.Drawing.Size(17, 20)
        Me.txtfaventamaterial_1.TabIndex = 1
        Me.txtfaventamaterial_1.Tag = "1"
        '
        'txtfaventamaterial_0
        '
        Me.txtfaventamaterial_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamaterial_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamaterial_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventamaterial_0.CbBuscarEntidad = ""
        Me.txtfaventamaterial_0.CbBuscarPosicion = 0
        Me.txtfaventamaterial_0.CbDecimals = CType(2, Byte)
        Me.txtfaventamaterial_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventamaterial_0.CbEsRequerido = False
        Me.txtfaventamaterial_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtfaventamaterial_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtfaventamaterial_0.CbUserValues = Nothing
        Me.txtfaventamaterial_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventamaterial_0.ForeColor = System.Drawing.Color.Red
        Me.txtfaventamaterial_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventamaterial_0.Location = New System.Drawing.Point(32, 41)
        Me.txtfaventamaterial_0.Name = "txtfaventamaterial_0"
        Me.txtfaventamaterial_0.ReadOnly = True
        Me.txtfaventamaterial_0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventamaterial_0.Size = New System.Drawing.Size(17, 20)
        Me.txtfaventamaterial_0.TabIndex = 0
        Me.txtfaventamaterial_0.Tag = "0"
        '
        'LabelEx76
        '
        Me.LabelEx76.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx76.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx76.Location = New System.Drawing.Point(242, 27)
        Me.LabelEx76.Name = "LabelEx76"
        Me.LabelEx76.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx76.TabIndex = 10358
        Me.LabelEx76.Text = "Total"
        Me.LabelEx76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx75
        '
        Me.LabelEx75.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx75.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx75.Location = New System.Drawing.Point(173, 27)
        Me.LabelEx75.Name = "LabelEx75"
        Me.LabelEx75.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx75.TabIndex = 10357
        Me.LabelEx75.Text = "IVA €"
        Me.LabelEx75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx52
        '
        Me.LabelEx52.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx52.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx52.Location = New System.Drawing.Point(102, 27)
        Me.LabelEx52.Name = "LabelEx52"
        Me.LabelEx52.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx52.TabIndex = 10356
        Me.LabelEx52.Text = "IVA %"
        Me.LabelEx52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx48
        '
        Me.LabelEx48.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx48.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx48.Location = New System.Drawing.Point(33, 27)
        Me.LabelEx48.Name = "LabelEx48"
        Me.LabelEx48.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx48.TabIndex = 10355
        Me.LabelEx48.Text = "Base Imp.:"
        Me.LabelEx48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkfaventamanual_6
        '
        Me.chkfaventamanual_6.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventamanual_6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkfaventamanual_6.Location = New System.Drawing.Point(33, 69)
        Me.chkfaventamanual_6.Name = "chkfaventamanual_6"
        Me.chkfaventamanual_6.Size = New System.Drawing.Size(162, 23)
        Me.chkfaventamanual_6.TabIndex = 6
        Me.chkfaventamanual_6.Tag = "6"
        Me.chkfaventamanual_6.Text = "Precio Líneas Cero"
        Me.chkfaventamanual_6.VisualStyle = CType(1, Janus.Windows.UI.VisualStyle)
        '
        'cmbfaventamanual_3
        '
        Me.cmbfaventamanual_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbfaventamanual_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbfaventamanual_3.BackColor = System.Drawing.Color.White
        Me.cmbfaventamanual_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventamanual_3.CbBuscarEntidad = "tipiva"
        Me.cmbfaventamanual_3.CbBuscarPosicion = 0
        Me.cmbfaventamanual_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Numerico
        Me.cmbfaventamanual_3.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventamanual_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventamanual_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventamanual_3.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventamanual_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventamanual_3.FormattingEnabled = True
        Me.cmbfaventamanual_3.Location = New System.Drawing.Point(101, 40)
        Me.cmbfaventamanual_3.Name = "cmbfaventamanual_3"
        Me.cmbfaventamanual_3.Size = New System.Drawing.Size(63, 21)
        Me.cmbfaventamanual_3.TabIndex = 3
        Me.cmbfaventamanual_3.Tag = "3"
        '
        'txtfaventamanual_5
        '
        Me.txtfaventamanual_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamanual_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamanual_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventamanual_5.CbBuscarEntidad = ""
        Me.txtfaventamanual_5.CbBuscarPosicion = 0
        Me.txtfaventamanual_5.CbDecimals = CType(2, Byte)
        Me.txtfaventamanual_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventamanual_5.CbEsRequerido = False
        Me.txtfaventamanual_5.CbFormat = CLPTextBox.tbFormats.Decimal2
        Me.txtfaventamanual_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtfaventamanual_5.CbUserValues = Nothing
        Me.txtfaventamanual_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventamanual_5.ForeColor = System.Drawing.Color.Red
        Me.txtfaventamanual_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventamanual_5.Location = New System.Drawing.Point(240, 41)
        Me.txtfaventamanual_5.Name = "txtfaventamanual_5"
        Me.txtfaventamanual_5.ReadOnly = True
        Me.txtfaventamanual_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventamanual_5.Size = New System.Drawing.Size(89, 20)
        Me.txtfaventamanual_5.TabIndex = 5
        Me.txtfaventamanual_5.Tag = "5"
        '
        'txtfaventamanual_4
        '
        Me.txtfaventamanual_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamanual_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventamanual_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventamanual_4.CbBuscarEntidad = ""
        Me.txtfaventamanual_4.CbBuscarPosicion = 0
        Me.txtfaventamanual_4.CbDecimals = CType(2, Byte)
        Me.txtfaventamanual_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventamanual_4.CbEsRequerido = False
        Me.txtfaventamanual_4.CbFormat = CLPTextBox.tbFormats.Decimal2
        Me.txtfaventamanual_4.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtfaventamanual_4.CbUserValues = Nothing
        Me.txtfaventamanual_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventamanual_4.ForeColor = System.Drawing.Color.Red
        Me.txtfaventamanual_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventamanual_4.Location = New System.Drawing.Point(171, 41)
        Me.txtfaventamanual_4.Name = "txtfaventamanual_4"
        Me.txtfaventamanual_4.ReadOnly = True
        Me.txtfaventamanual_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventamanual_4.Size = New System.Drawing.Size(63, 20)
        Me.txtfaventamanual_4.TabIndex = 4
        Me.txtfaventamanual_4.Tag = "4"
        '
        'FaVenta_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitCabecera = PREFormFichaFinanciero.FormFichaFinanciero.TipoEspacio.CincoPiexelArriba
        Me.CbAjustarSplitTabPage = PREFormFichaFinanciero.FormFichaFinanciero.TipoEspacio.TresMasPuntos
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "FaVenta_F_General"
        Me.Text = "FaVenta_F_General"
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
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bntBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.JTab.PerformLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnTrazabilidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtParametro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMCombo.ResumeLayout(False)
        CType(Me.BtnEntidadFacturable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarCfgContador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnDiaPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMTHerramientaBuscar.ResumeLayout(False)
        CType(Me.BtnBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBancoPropio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        CType(Me.BtnCntFacturable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.BtnCambio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
