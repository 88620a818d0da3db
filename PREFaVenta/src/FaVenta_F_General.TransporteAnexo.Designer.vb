Partial Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtfaventalin_3
        '
        Me.txtfaventalin_3.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_3.Location = New System.Drawing.Point(134, 50)
        Me.txtfaventalin_3.Name = "txtfaventalin_3"
        Me.txtfaventalin_3.ReadOnly = True
        Me.txtfaventalin_3.Size = New System.Drawing.Size(28, 20)
        Me.txtfaventalin_3.TabIndex = 10283
        Me.txtfaventalin_3.Tag = "3"
        '
        'txtfaventalin_13
        '
        Me.txtfaventalin_13.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_13.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_13.CbBuscarEntidad = Nothing
        Me.txtfaventalin_13.CbBuscarPosicion = 0
        Me.txtfaventalin_13.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_13.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_13.CbEsRequerido = False
        Me.txtfaventalin_13.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventalin_13.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventalin_13.CbUserValues = Nothing
        Me.txtfaventalin_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_13.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_13.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_13.Location = New System.Drawing.Point(13, 125)
        Me.txtfaventalin_13.Multiline = True
        Me.txtfaventalin_13.Name = "txtfaventalin_13"
        Me.txtfaventalin_13.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventalin_13.Size = New System.Drawing.Size(504, 40)
        Me.txtfaventalin_13.TabIndex = 7
        Me.txtfaventalin_13.Tag = "13"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(11, 109)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx25.TabIndex = 10282
        Me.LabelEx25.Text = "Observaciones"
        '
        'txtfaventalin_2
        '
        Me.txtfaventalin_2.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_2.CbBuscarEntidad = Nothing
        Me.txtfaventalin_2.CbBuscarPosicion = 0
        Me.txtfaventalin_2.CbDecimals = CType(0, Byte)
        Me.txtfaventalin_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_2.CbEsRequerido = False
        Me.txtfaventalin_2.CbFormat = CLPTextBox.tbFormats.Numero
        Me.txtfaventalin_2.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventalin_2.CbUserValues = Nothing
        Me.txtfaventalin_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_2.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_2.Location = New System.Drawing.Point(50, 3)
        Me.txtfaventalin_2.MaxLength = 50
        Me.txtfaventalin_2.Name = "txtfaventalin_2"
        Me.txtfaventalin_2.Size = New System.Drawing.Size(51, 20)
        Me.txtfaventalin_2.TabIndex = 0
        Me.txtfaventalin_2.Tag = "2"
        Me.txtfaventalin_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(5, 6)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx36.TabIndex = 10280
        Me.LabelEx36.Text = "Orden"
        '
        'txtfaventalin_1
        '
        Me.txtfaventalin_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_1.CbBuscarEntidad = Nothing
        Me.txtfaventalin_1.CbBuscarPosicion = 0
        Me.txtfaventalin_1.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_1.CbEsRequerido = False
        Me.txtfaventalin_1.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventalin_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventalin_1.CbUserValues = Nothing
        Me.txtfaventalin_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_1.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_1.Location = New System.Drawing.Point(104, 50)
        Me.txtfaventalin_1.Name = "txtfaventalin_1"
        Me.txtfaventalin_1.ReadOnly = True
        Me.txtfaventalin_1.Size = New System.Drawing.Size(24, 20)
        Me.txtfaventalin_1.TabIndex = 192
        Me.txtfaventalin_1.Tag = "1"
        '
        'txtfaventalin_0
        '
        Me.txtfaventalin_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_0.CbBuscarEntidad = Nothing
        Me.txtfaventalin_0.CbBuscarPosicion = 0
        Me.txtfaventalin_0.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_0.CbEsRequerido = False
        Me.txtfaventalin_0.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventalin_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventalin_0.CbUserValues = Nothing
        Me.txtfaventalin_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_0.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_0.Location = New System.Drawing.Point(78, 50)
        Me.txtfaventalin_0.Name = "txtfaventalin_0"
        Me.txtfaventalin_0.ReadOnly = True
        Me.txtfaventalin_0.Size = New System.Drawing.Size(24, 20)
        Me.txtfaventalin_0.TabIndex = 188
        Me.txtfaventalin_0.Tag = "0"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(202, 6)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx35.TabIndex = 74754
        Me.LabelEx35.Text = "Estado Línea"
        '
        'cmbfaventalin_14
        '
        Me.cmbfaventalin_14.BackColor = System.Drawing.Color.White
        Me.cmbfaventalin_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventalin_14.CbBuscarEntidad = "tipestadofaventalin"
        Me.cmbfaventalin_14.CbBuscarPosicion = 0
        Me.cmbfaventalin_14.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.EnValores
        Me.cmbfaventalin_14.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventalin_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventalin_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventalin_14.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventalin_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventalin_14.FormattingEnabled = True
        Me.cmbfaventalin_14.Location = New System.Drawing.Point(281, 3)
        Me.cmbfaventalin_14.Name = "cmbfaventalin_14"
        Me.cmbfaventalin_14.Size = New System.Drawing.Size(168, 21)
        Me.cmbfaventalin_14.TabIndex = 1
        Me.cmbfaventalin_14.Tag = "14"
        '
        'txtfaventalin_11
        '
        Me.txtfaventalin_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_11.CbBuscarEntidad = Nothing
        Me.txtfaventalin_11.CbBuscarPosicion = 0
        Me.txtfaventalin_11.CbDecimals = CType(4, Byte)
        Me.txtfaventalin_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(46)
        Me.txtfaventalin_11.CbEsRequerido = False
        Me.txtfaventalin_11.CbFormat = CLPTextBox.tbFormats.Dinero
        Me.txtfaventalin_11.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventalin_11.CbUserValues = Nothing
        Me.txtfaventalin_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_11.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_11.Location = New System.Drawing.Point(642, 119)
        Me.txtfaventalin_11.MaxLength = 50
        Me.txtfaventalin_11.Name = "txtfaventalin_11"
        Me.txtfaventalin_11.ReadOnly = True
        Me.txtfaventalin_11.Size = New System.Drawing.Size(64, 20)
        Me.txtfaventalin_11.TabIndex = 10292
        Me.txtfaventalin_11.Tag = "11"
        Me.txtfaventalin_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx30
        '
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(536, 124)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(28, 13)
        Me.LabelEx30.TabIndex = 10298
        Me.LabelEx30.Text = "IVA"
        Me.LabelEx30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(797, 326)
        Me.ShapeContainer1.TabIndex = 74788
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(526, 28)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(195, 137)
        '
        'txtfaventatransporte_10
        '
        Me.txtfaventatransporte_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_10.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_10.CbBuscarPosicion = 0
        Me.txtfaventatransporte_10.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_10.CbEsRequerido = False
        Me.txtfaventatransporte_10.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_10.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventatransporte_10.CbUserValues = Nothing
        Me.txtfaventatransporte_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_10.ForeColor = System.Drawing.Color.Red
        Me.txtfaventatransporte_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_10.Location = New System.Drawing.Point(600, 133)
        Me.txtfaventatransporte_10.MaxLength = 50
        Me.txtfaventatransporte_10.Name = "txtfaventatransporte_10"
        Me.txtfaventatransporte_10.ReadOnly = True
        Me.txtfaventatransporte_10.Size = New System.Drawing.Size(71, 20)
        Me.txtfaventatransporte_10.TabIndex = 153
        Me.txtfaventatransporte_10.Tag = "10"
        Me.txtfaventatransporte_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_9
        '
        Me.txtfaventatransporte_9.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_9.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_9.CbBuscarPosicion = 0
        Me.txtfaventatransporte_9.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_9.CbEsRequerido = False
        Me.txtfaventatransporte_9.CbFormat = CLPTextBox.tbFormats.Dinero
        Me.txtfaventatransporte_9.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_9.CbUserValues = Nothing
        Me.txtfaventatransporte_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_9.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_9.Location = New System.Drawing.Point(600, 112)
        Me.txtfaventatransporte_9.MaxLength = 50
        Me.txtfaventatransporte_9.Name = "txtfaventatransporte_9"
        Me.txtfaventatransporte_9.Size = New System.Drawing.Size(71, 20)
        Me.txtfaventatransporte_9.TabIndex = 7
        Me.txtfaventatransporte_9.Tag = "9"
        Me.txtfaventatransporte_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_8
        '
        Me.txtfaventatransporte_8.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_8.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_8.CbBuscarPosicion = 0
        Me.txtfaventatransporte_8.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_8.CbEsRequerido = False
        Me.txtfaventatransporte_8.CbFormat = CLPTextBox.tbFormats.Dinero
        Me.txtfaventatransporte_8.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_8.CbUserValues = Nothing
        Me.txtfaventatransporte_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_8.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_8.Location = New System.Drawing.Point(600, 91)
        Me.txtfaventatransporte_8.MaxLength = 50
        Me.txtfaventatransporte_8.Name = "txtfaventatransporte_8"
        Me.txtfaventatransporte_8.Size = New System.Drawing.Size(71, 20)
        Me.txtfaventatransporte_8.TabIndex = 6
        Me.txtfaventatransporte_8.Tag = "8"
        Me.txtfaventatransporte_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_7
        '
        Me.txtfaventatransporte_7.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_7.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_7.CbBuscarPosicion = 0
        Me.txtfaventatransporte_7.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_7.CbEsRequerido = False
        Me.txtfaventatransporte_7.CbFormat = CLPTextBox.tbFormats.Dinero
        Me.txtfaventatransporte_7.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_7.CbUserValues = Nothing
        Me.txtfaventatransporte_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_7.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_7.Location = New System.Drawing.Point(600, 70)
        Me.txtfaventatransporte_7.MaxLength = 50
        Me.txtfaventatransporte_7.Name = "txtfaventatransporte_7"
        Me.txtfaventatransporte_7.Size = New System.Drawing.Size(71, 20)
        Me.txtfaventatransporte_7.TabIndex = 5
        Me.txtfaventatransporte_7.Tag = "7"
        Me.txtfaventatransporte_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_6
        '
        Me.txtfaventatransporte_6.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_6.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_6.CbBuscarPosicion = 0
        Me.txtfaventatransporte_6.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_6.CbEsRequerido = False
        Me.txtfaventatransporte_6.CbFormat = CLPTextBox.tbFormats.Dinero
        Me.txtfaventatransporte_6.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_6.CbUserValues = Nothing
        Me.txtfaventatransporte_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_6.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_6.Location = New System.Drawing.Point(600, 49)
        Me.txtfaventatransporte_6.MaxLength = 50
        Me.txtfaventatransporte_6.Name = "txtfaventatransporte_6"
        Me.txtfaventatransporte_6.Size = New System.Drawing.Size(71, 20)
        Me.txtfaventatransporte_6.TabIndex = 4
        Me.txtfaventatransporte_6.Tag = "6"
        Me.txtfaventatransporte_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_5
        '
        Me.txtfaventatransporte_5.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_5.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_5.CbBuscarPosicion = 0
        Me.txtfaventatransporte_5.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_5.CbEsRequerido = False
        Me.txtfaventatransporte_5.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_5.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_5.CbUserValues = Nothing
        Me.txtfaventatransporte_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_5.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_5.Location = New System.Drawing.Point(389, 63)
        Me.txtfaventatransporte_5.Name = "txtfaventatransporte_5"
        Me.txtfaventatransporte_5.Size = New System.Drawing.Size(105, 20)
        Me.txtfaventatransporte_5.TabIndex = 0
        Me.txtfaventatransporte_5.Tag = "5"
        Me.txtfaventatransporte_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_4
        '
        Me.txtfaventatransporte_4.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_4.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_4.CbBuscarPosicion = 0
        Me.txtfaventatransporte_4.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_4.CbEsRequerido = False
        Me.txtfaventatransporte_4.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_4.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_4.CbUserValues = Nothing
        Me.txtfaventatransporte_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_4.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_4.Location = New System.Drawing.Point(168, 84)
        Me.txtfaventatransporte_4.Name = "txtfaventatransporte_4"
        Me.txtfaventatransporte_4.Size = New System.Drawing.Size(327, 20)
        Me.txtfaventatransporte_4.TabIndex = 1
        Me.txtfaventatransporte_4.Tag = "4"
        '
        'txtfaventatransporte_3
        '
        Me.txtfaventatransporte_3.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_3.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_3.CbBuscarPosicion = 0
        Me.txtfaventatransporte_3.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_3.CbEsRequerido = False
        Me.txtfaventatransporte_3.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_3.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_3.CbUserValues = Nothing
        Me.txtfaventatransporte_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_3.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_3.Location = New System.Drawing.Point(168, 126)
        Me.txtfaventatransporte_3.Name = "txtfaventatransporte_3"
        Me.txtfaventatransporte_3.Size = New System.Drawing.Size(327, 20)
        Me.txtfaventatransporte_3.TabIndex = 3
        Me.txtfaventatransporte_3.Tag = "3"
        Me.txtfaventatransporte_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventatransporte_2
        '
        Me.txtfaventatransporte_2.BackColor = System.Drawing.Color.White
        Me.txtfaventatransporte_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_2.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_2.CbBuscarPosicion = 0
        Me.txtfaventatransporte_2.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_2.CbEsRequerido = False
        Me.txtfaventatransporte_2.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_2.CbTipoTexto = CLPTextBox.TipTexto.Todo
        Me.txtfaventatransporte_2.CbUserValues = Nothing
        Me.txtfaventatransporte_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_2.ForeColor = System.Drawing.Color.Black
        Me.txtfaventatransporte_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_2.Location = New System.Drawing.Point(168, 105)
        Me.txtfaventatransporte_2.Name = "txtfaventatransporte_2"
        Me.txtfaventatransporte_2.Size = New System.Drawing.Size(327, 20)
        Me.txtfaventatransporte_2.TabIndex = 2
        Me.txtfaventatransporte_2.Tag = "2"
        '
        'txtfaventatransporte_1
        '
        Me.txtfaventatransporte_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_1.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_1.CbBuscarPosicion = 0
        Me.txtfaventatransporte_1.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_1.CbEsRequerido = False
        Me.txtfaventatransporte_1.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventatransporte_1.CbUserValues = Nothing
        Me.txtfaventatransporte_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_1.ForeColor = System.Drawing.Color.Red
        Me.txtfaventatransporte_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_1.Location = New System.Drawing.Point(251, 105)
        Me.txtfaventatransporte_1.Name = "txtfaventatransporte_1"
        Me.txtfaventatransporte_1.ReadOnly = True
        Me.txtfaventatransporte_1.Size = New System.Drawing.Size(24, 20)
        Me.txtfaventatransporte_1.TabIndex = 164
        Me.txtfaventatransporte_1.Tag = "1"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(44, 109)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(118, 13)
        Me.LabelEx28.TabIndex = 163
        Me.LabelEx28.Text = "Agencia Transporte"
        '
        'txtfaventatransporte_0
        '
        Me.txtfaventatransporte_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventatransporte_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventatransporte_0.CbBuscarEntidad = Nothing
        Me.txtfaventatransporte_0.CbBuscarPosicion = 0
        Me.txtfaventatransporte_0.CbDecimals = CType(2, Byte)
        Me.txtfaventatransporte_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventatransporte_0.CbEsRequerido = False
        Me.txtfaventatransporte_0.CbFormat = CLPTextBox.tbFormats.SinFormato
        Me.txtfaventatransporte_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventatransporte_0.CbUserValues = Nothing
        Me.txtfaventatransporte_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventatransporte_0.ForeColor = System.Drawing.Color.Red
        Me.txtfaventatransporte_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventatransporte_0.Location = New System.Drawing.Point(281, 105)
        Me.txtfaventatransporte_0.Name = "txtfaventatransporte_0"
        Me.txtfaventatransporte_0.ReadOnly = True
        Me.txtfaventatransporte_0.Size = New System.Drawing.Size(24, 20)
        Me.txtfaventatransporte_0.TabIndex = 162
        Me.txtfaventatransporte_0.Tag = "0"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(58, 131)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(105, 13)
        Me.LabelEx29.TabIndex = 161
        Me.LabelEx29.Text = "CIF Transportista"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(112, 86)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx31.TabIndex = 160
        Me.LabelEx31.Text = "Nombre"
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(531, 55)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(68, 13)
        Me.LabelEx39.TabIndex = 159
        Me.LabelEx39.Text = "Peso Bruto"
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(536, 72)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(63, 13)
        Me.LabelEx40.TabIndex = 158
        Me.LabelEx40.Text = "Peso Neto"
        '
        'LabelEx41
        '
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(326, 67)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx41.TabIndex = 157
        Me.LabelEx41.Text = "Matrícula"
        '
        'LabelEx42
        '
        Me.LabelEx42.AutoSize = True
        Me.LabelEx42.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx42.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx42.Location = New System.Drawing.Point(541, 93)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.Size = New System.Drawing.Size(58, 13)
        Me.LabelEx42.TabIndex = 156
        Me.LabelEx42.Text = "Nº Bultos"
        '
        'LabelEx43
        '
        Me.LabelEx43.AutoSize = True
        Me.LabelEx43.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx43.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx43.Location = New System.Drawing.Point(563, 134)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.Size = New System.Drawing.Size(36, 13)
        Me.LabelEx43.TabIndex = 155
        Me.LabelEx43.Text = "Total"
        '
        'LabelEx44
        '
        Me.LabelEx44.AutoSize = True
        Me.LabelEx44.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.Location = New System.Drawing.Point(497, 114)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.Size = New System.Drawing.Size(102, 13)
        Me.LabelEx44.TabIndex = 154
        Me.LabelEx44.Text = "Nº Contenedores"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.GroupBox1)
        Me.UiTabPage4.Controls.Add(Me.LabelEx18)
        Me.UiTabPage4.Controls.Add(Me.txtfaventaanexo_17)
        Me.UiTabPage4.Controls.Add(Me.BtnBancoPropio)
        Me.UiTabPage4.Controls.Add(Me.txtfaventaanexo_6)
        Me.UiTabPage4.Controls.Add(Me.LabelEx7)
        Me.UiTabPage4.Controls.Add(Me.txtfaventaanexo_16)
        Me.UiTabPage4.Key = "faventaanexo"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(797, 326)
        Me.UiTabPage4.TabIndex = 9
        Me.UiTabPage4.Tag = "175"
        Me.UiTabPage4.Text = "Anexo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_4)
        Me.GroupBox1.Controls.Add(Me.txtfaventaanexo_0)
        Me.GroupBox1.Controls.Add(Me.txtfaventaanexo_1)
        Me.GroupBox1.Controls.Add(Me.cmbfaventaanexo_2)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_15)
        Me.GroupBox1.Controls.Add(Me.cmbfaventaanexo_3)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_14)
        Me.GroupBox1.Controls.Add(Me.cmbfaventaanexo_5)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_13)
        Me.GroupBox1.Controls.Add(Me.LabelEx10)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_12)
        Me.GroupBox1.Controls.Add(Me.LabelEx6)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_11)
        Me.GroupBox1.Controls.Add(Me.LabelEx5)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_10)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_7)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_9)
        Me.GroupBox1.Controls.Add(Me.chkfaventaanexo_8)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(587, 100)
        Me.GroupBox1.TabIndex = 10290
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'chkfaventaanexo_4
        '
        Me.chkfaventaanexo_4.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_4.Location = New System.Drawing.Point(6, 20)
        Me.chkfaventaanexo_4.Name = "chkfaventaanexo_4"
        Me.chkfaventaanexo_4.Size = New System.Drawing.Size(69, 23)
        Me.chkfaventaanexo_4.TabIndex = 160
        Me.chkfaventaanexo_4.Tag = "4"
        Me.chkfaventaanexo_4.Text = "Periodo"
        Me.chkfaventaanexo_4.Visible = False
        Me.chkfaventaanexo_4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtfaventaanexo_0
        '
        Me.txtfaventaanexo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventaanexo_0.CbBuscarEntidad = Nothing
        Me.txtfaventaanexo_0.CbBuscarPosicion = 0
        Me.txtfaventaanexo_0.CbDecimals = CType(2, Byte)
        Me.txtfaventaanexo_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventaanexo_0.CbEsRequerido = False
        Me.txtfaventaanexo_0.CbFormat = CLPTextBox.tbFormats.PlainText
        Me.txtfaventaanexo_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventaanexo_0.CbUserValues = Nothing
        Me.txtfaventaanexo_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventaanexo_0.ForeColor = System.Drawing.Color.Red
        Me.txtfaventaanexo_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventaanexo_0.Location = New System.Drawing.Point(35, 82)
        Me.txtfaventaanexo_0.MaxLength = 8
        Me.txtfaventaanexo_0.Name = "txtfaventaanexo_0"
        Me.txtfaventaanexo_0.ReadOnly = True
        Me.txtfaventaanexo_0.Size = New System.Drawing.Size(45, 20)
        Me.txtfaventaanexo_0.TabIndex = 174
        Me.txtfaventaanexo_0.Tag = "0"
        Me.txtfaventaanexo_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtfaventaanexo_0.Visible = False
        '
        'txtfaventaanexo_1
        '
        Me.txtfaventaanexo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventaanexo_1.CbBuscarEntidad = Nothing
        Me.txtfaventaanexo_1.CbBuscarPosicion = 0
        Me.txtfaventaanexo_1.CbDecimals = CType(2, Byte)
        Me.txtfaventaanexo_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventaanexo_1.CbEsRequerido = False
        Me.txtfaventaanexo_1.CbFormat = CLPTextBox.tbFormats.PlainText
        Me.txtfaventaanexo_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtfaventaanexo_1.CbUserValues = Nothing
        Me.txtfaventaanexo_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventaanexo_1.ForeColor = System.Drawing.Color.Red
        Me.txtfaventaanexo_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventaanexo_1.Location = New System.Drawing.Point(91, 82)
        Me.txtfaventaanexo_1.MaxLength = 8
        Me.txtfaventaanexo_1.Name = "txtfaventaanexo_1"
        Me.txtfaventaanexo_1.ReadOnly = True
        Me.txtfaventaanexo_1.Size = New System.Drawing.Size(45, 20)
        Me.txtfaventaanexo_1.TabIndex = 175
        Me.txtfaventaanexo_1.Tag = "1"
        Me.txtfaventaanexo_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtfaventaanexo_1.Visible = False
        '
        'cmbfaventaanexo_2
        '
        Me.cmbfaventaanexo_2.BackColor = System.Drawing.Color.White
        Me.cmbfaventaanexo_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventaanexo_2.CbBuscarEntidad = "tipsistemafacturacion"
        Me.cmbfaventaanexo_2.CbBuscarPosicion = 0
        Me.cmbfaventaanexo_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.EnValores
        Me.cmbfaventaanexo_2.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventaanexo_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventaanexo_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventaanexo_2.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventaanexo_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventaanexo_2.FormattingEnabled = True
        Me.cmbfaventaanexo_2.Location = New System.Drawing.Point(7, 81)
        Me.cmbfaventaanexo_2.Name = "cmbfaventaanexo_2"
        Me.cmbfaventaanexo_2.Size = New System.Drawing.Size(178, 21)
        Me.cmbfaventaanexo_2.TabIndex = 0
        Me.cmbfaventaanexo_2.Tag = "2"
        Me.cmbfaventaanexo_2.Visible = False
        '
        'chkfaventaanexo_15
        '
        Me.chkfaventaanexo_15.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_15.Location = New System.Drawing.Point(507, 42)
        Me.chkfaventaanexo_15.Name = "chkfaventaanexo_15"
        Me.chkfaventaanexo_15.Size = New System.Drawing.Size(71, 23)
        Me.chkfaventaanexo_15.TabIndex = 169
        Me.chkfaventaanexo_15.Tag = "15"
        Me.chkfaventaanexo_15.Text = "Paciente"
        Me.chkfaventaanexo_15.Visible = False
        Me.chkfaventaanexo_15.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbfaventaanexo_3
        '
        Me.cmbfaventaanexo_3.BackColor = System.Drawing.Color.White
        Me.cmbfaventaanexo_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventaanexo_3.CbBuscarEntidad = "tipcodificacion"
        Me.cmbfaventaanexo_3.CbBuscarPosicion = 0
        Me.cmbfaventaanexo_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.EnValores
        Me.cmbfaventaanexo_3.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventaanexo_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventaanexo_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventaanexo_3.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventaanexo_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventaanexo_3.FormattingEnabled = True
        Me.cmbfaventaanexo_3.Location = New System.Drawing.Point(191, 81)
        Me.cmbfaventaanexo_3.Name = "cmbfaventaanexo_3"
        Me.cmbfaventaanexo_3.Size = New System.Drawing.Size(179, 21)
        Me.cmbfaventaanexo_3.TabIndex = 1
        Me.cmbfaventaanexo_3.Tag = "3"
        Me.cmbfaventaanexo_3.Visible = False
        '
        'chkfaventaanexo_14
        '
        Me.chkfaventaanexo_14.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
