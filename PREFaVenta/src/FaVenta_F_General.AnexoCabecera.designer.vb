Partial Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chkfaventaanexo_14
        '
        Me.chkfaventaanexo_14.Location = New System.Drawing.Point(507, 21)
        Me.chkfaventaanexo_14.Name = "chkfaventaanexo_14"
        Me.chkfaventaanexo_14.Size = New System.Drawing.Size(137, 23)
        Me.chkfaventaanexo_14.TabIndex = 164
        Me.chkfaventaanexo_14.Tag = "14"
        Me.chkfaventaanexo_14.Text = "Médico Procedencia"
        Me.chkfaventaanexo_14.Visible = False
        Me.chkfaventaanexo_14.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbfaventaanexo_5
        '
        Me.cmbfaventaanexo_5.BackColor = System.Drawing.Color.White
        Me.cmbfaventaanexo_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventaanexo_5.CbBuscarEntidad = "tipaplicacioniva"
        Me.cmbfaventaanexo_5.CbBuscarPosicion = 0
        Me.cmbfaventaanexo_5.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.T_Mayusculas
        Me.cmbfaventaanexo_5.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventaanexo_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventaanexo_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventaanexo_5.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventaanexo_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventaanexo_5.FormattingEnabled = True
        Me.cmbfaventaanexo_5.Location = New System.Drawing.Point(376, 81)
        Me.cmbfaventaanexo_5.Name = "cmbfaventaanexo_5"
        Me.cmbfaventaanexo_5.Size = New System.Drawing.Size(179, 21)
        Me.cmbfaventaanexo_5.TabIndex = 2
        Me.cmbfaventaanexo_5.Tag = "5"
        Me.cmbfaventaanexo_5.Visible = False
        '
        'chkfaventaanexo_13
        '
        Me.chkfaventaanexo_13.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_13.Location = New System.Drawing.Point(367, 21)
        Me.chkfaventaanexo_13.Name = "chkfaventaanexo_13"
        Me.chkfaventaanexo_13.Size = New System.Drawing.Size(142, 23)
        Me.chkfaventaanexo_13.TabIndex = 163
        Me.chkfaventaanexo_13.Tag = "13"
        Me.chkfaventaanexo_13.Text = "Hospital Procedencia"
        Me.chkfaventaanexo_13.Visible = False
        Me.chkfaventaanexo_13.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(4, 65)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(122, 13)
        Me.LabelEx10.TabIndex = 176
        Me.LabelEx10.Text = "Sistema Facturación"
        Me.LabelEx10.Visible = False
        '
        'chkfaventaanexo_12
        '
        Me.chkfaventaanexo_12.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_12.Location = New System.Drawing.Point(221, 42)
        Me.chkfaventaanexo_12.Name = "chkfaventaanexo_12"
        Me.chkfaventaanexo_12.Size = New System.Drawing.Size(142, 23)
        Me.chkfaventaanexo_12.TabIndex = 167
        Me.chkfaventaanexo_12.Tag = "12"
        Me.chkfaventaanexo_12.Text = "Tratamiento Cerrado"
        Me.chkfaventaanexo_12.Visible = False
        Me.chkfaventaanexo_12.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(188, 65)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx6.TabIndex = 179
        Me.LabelEx6.Text = "Codificación"
        Me.LabelEx6.Visible = False
        '
        'chkfaventaanexo_11
        '
        Me.chkfaventaanexo_11.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_11.Location = New System.Drawing.Point(367, 42)
        Me.chkfaventaanexo_11.Name = "chkfaventaanexo_11"
        Me.chkfaventaanexo_11.Size = New System.Drawing.Size(109, 23)
        Me.chkfaventaanexo_11.TabIndex = 168
        Me.chkfaventaanexo_11.Tag = "11"
        Me.chkfaventaanexo_11.Text = "Precio Unitario"
        Me.chkfaventaanexo_11.Visible = False
        Me.chkfaventaanexo_11.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(373, 65)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(106, 13)
        Me.LabelEx5.TabIndex = 178
        Me.LabelEx5.Text = "Aplicación del Iva"
        Me.LabelEx5.Visible = False
        '
        'chkfaventaanexo_10
        '
        Me.chkfaventaanexo_10.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_10.Location = New System.Drawing.Point(221, 21)
        Me.chkfaventaanexo_10.Name = "chkfaventaanexo_10"
        Me.chkfaventaanexo_10.Size = New System.Drawing.Size(91, 23)
        Me.chkfaventaanexo_10.TabIndex = 162
        Me.chkfaventaanexo_10.Tag = "10"
        Me.chkfaventaanexo_10.Text = "Nº Sesiones"
        Me.chkfaventaanexo_10.Visible = False
        Me.chkfaventaanexo_10.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkfaventaanexo_7
        '
        Me.chkfaventaanexo_7.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_7.Location = New System.Drawing.Point(6, 42)
        Me.chkfaventaanexo_7.Name = "chkfaventaanexo_7"
        Me.chkfaventaanexo_7.Size = New System.Drawing.Size(103, 23)
        Me.chkfaventaanexo_7.TabIndex = 165
        Me.chkfaventaanexo_7.Tag = "7"
        Me.chkfaventaanexo_7.Text = "Nº Expediente"
        Me.chkfaventaanexo_7.Visible = False
        Me.chkfaventaanexo_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkfaventaanexo_9
        '
        Me.chkfaventaanexo_9.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_9.Location = New System.Drawing.Point(109, 21)
        Me.chkfaventaanexo_9.Name = "chkfaventaanexo_9"
        Me.chkfaventaanexo_9.Size = New System.Drawing.Size(83, 23)
        Me.chkfaventaanexo_9.TabIndex = 161
        Me.chkfaventaanexo_9.Tag = "9"
        Me.chkfaventaanexo_9.Text = "Asegurado"
        Me.chkfaventaanexo_9.Visible = False
        Me.chkfaventaanexo_9.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkfaventaanexo_8
        '
        Me.chkfaventaanexo_8.BackColor = System.Drawing.Color.Transparent
        Me.chkfaventaanexo_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkfaventaanexo_8.Location = New System.Drawing.Point(108, 42)
        Me.chkfaventaanexo_8.Name = "chkfaventaanexo_8"
        Me.chkfaventaanexo_8.Size = New System.Drawing.Size(113, 23)
        Me.chkfaventaanexo_8.TabIndex = 166
        Me.chkfaventaanexo_8.Tag = "8"
        Me.chkfaventaanexo_8.Text = "Nº Autorización"
        Me.chkfaventaanexo_8.Visible = False
        Me.chkfaventaanexo_8.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(40, 7)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(80, 13)
        Me.LabelEx18.TabIndex = 10289
        Me.LabelEx18.Text = "Banco Propio"
        '
        'txtfaventaanexo_17
        '
        Me.txtfaventaanexo_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_17.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventaanexo_17.CbBuscarEntidad = "empbanco"
        Me.txtfaventaanexo_17.CbBuscarPosicion = 1
        Me.txtfaventaanexo_17.CbDecimals = CType(2, Byte)
        Me.txtfaventaanexo_17.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventaanexo_17.CbEsRequerido = False
        Me.txtfaventaanexo_17.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.txtfaventaanexo_17.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.txtfaventaanexo_17.CbUserValues = Nothing
        Me.txtfaventaanexo_17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventaanexo_17.ForeColor = System.Drawing.Color.Red
        Me.txtfaventaanexo_17.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventaanexo_17.Location = New System.Drawing.Point(39, 22)
        Me.txtfaventaanexo_17.Name = "txtfaventaanexo_17"
        Me.txtfaventaanexo_17.ReadOnly = True
        Me.txtfaventaanexo_17.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventaanexo_17.Size = New System.Drawing.Size(516, 20)
        Me.txtfaventaanexo_17.TabIndex = 10287
        Me.txtfaventaanexo_17.Tag = "17"
        '
        'txtfaventaanexo_6
        '
        Me.txtfaventaanexo_6.BackColor = System.Drawing.Color.White
        Me.txtfaventaanexo_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventaanexo_6.CbBuscarEntidad = Nothing
        Me.txtfaventaanexo_6.CbBuscarPosicion = 0
        Me.txtfaventaanexo_6.CbDecimals = CType(2, Byte)
        Me.txtfaventaanexo_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventaanexo_6.CbEsRequerido = False
        Me.txtfaventaanexo_6.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.txtfaventaanexo_6.CbTipoTexto = CLPTextBox.TipTexto.T_Mayusculas
        Me.txtfaventaanexo_6.CbUserValues = Nothing
        Me.txtfaventaanexo_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventaanexo_6.ForeColor = System.Drawing.Color.Black
        Me.txtfaventaanexo_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventaanexo_6.Location = New System.Drawing.Point(40, 62)
        Me.txtfaventaanexo_6.MaxLength = 4000
        Me.txtfaventaanexo_6.Multiline = True
        Me.txtfaventaanexo_6.Name = "txtfaventaanexo_6"
        Me.txtfaventaanexo_6.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtfaventaanexo_6.Size = New System.Drawing.Size(592, 82)
        Me.txtfaventaanexo_6.TabIndex = 3
        Me.txtfaventaanexo_6.Tag = "6"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(38, 46)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx7.TabIndex = 177
        Me.LabelEx7.Text = "Observaciones"
        '
        'txtfaventaanexo_16
        '
        Me.txtfaventaanexo_16.BackColor = System.Drawing.Color.White
        Me.txtfaventaanexo_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventaanexo_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventaanexo_16.CbBuscarEntidad = "empbanco"
        Me.txtfaventaanexo_16.CbBuscarPosicion = 0
        Me.txtfaventaanexo_16.CbDecimals = CType(2, Byte)
        Me.txtfaventaanexo_16.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventaanexo_16.CbEsRequerido = False
        Me.txtfaventaanexo_16.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.txtfaventaanexo_16.CbTipoTexto = CLPTextBox.TipTexto.T_Mayusculas
        Me.txtfaventaanexo_16.CbUserValues = Nothing
        Me.txtfaventaanexo_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventaanexo_16.ForeColor = System.Drawing.Color.Black
        Me.txtfaventaanexo_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventaanexo_16.Location = New System.Drawing.Point(39, 22)
        Me.txtfaventaanexo_16.Name = "txtfaventaanexo_16"
        Me.txtfaventaanexo_16.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventaanexo_16.Size = New System.Drawing.Size(41, 20)
        Me.txtfaventaanexo_16.TabIndex = 10288
        Me.txtfaventaanexo_16.Tag = "16"
        '
        'text_20
        '
        Me.text_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_20.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_20.CbBuscarEntidad = Nothing
        Me.text_20.CbBuscarPosicion = 0
        Me.text_20.CbDecimals = CType(2, Byte)
        Me.text_20.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_20.CbEsRequerido = False
        Me.text_20.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_20.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_20.CbUserValues = Nothing
        Me.text_20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_20.ForeColor = System.Drawing.Color.Red
        Me.text_20.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_20.Location = New System.Drawing.Point(91, 142)
        Me.text_20.MaxLength = 8
        Me.text_20.Name = "text_20"
        Me.text_20.ReadOnly = True
        Me.text_20.Size = New System.Drawing.Size(63, 20)
        Me.text_20.TabIndex = 10359
        Me.text_20.Tag = "20"
        Me.text_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_23
        '
        Me.text_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_23.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_23.CbBuscarEntidad = Nothing
        Me.text_23.CbBuscarPosicion = 0
        Me.text_23.CbDecimals = CType(2, Byte)
        Me.text_23.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_23.CbEsRequerido = False
        Me.text_23.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_23.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_23.CbUserValues = Nothing
        Me.text_23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_23.ForeColor = System.Drawing.Color.Red
        Me.text_23.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_23.Location = New System.Drawing.Point(66, 229)
        Me.text_23.MaxLength = 8
        Me.text_23.Name = "text_23"
        Me.text_23.ReadOnly = True
        Me.text_23.Size = New System.Drawing.Size(89, 20)
        Me.text_23.TabIndex = 10361
        Me.text_23.Tag = "23"
        Me.text_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_21
        '
        Me.text_21.BackColor = System.Drawing.Color.White
        Me.text_21.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_21.CbBuscarEntidad = Nothing
        Me.text_21.CbBuscarPosicion = 0
        Me.text_21.CbDecimals = CType(2, Byte)
        Me.text_21.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_21.CbEsRequerido = False
        Me.text_21.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_21.CbTipoTexto = CLPTextBox.TipTexto.T_Mayusculas
        Me.text_21.CbUserValues = Nothing
        Me.text_21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_21.ForeColor = System.Drawing.Color.Black
        Me.text_21.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_21.Location = New System.Drawing.Point(33, 164)
        Me.text_21.MaxLength = 8
        Me.text_21.Name = "text_21"
        Me.text_21.Size = New System.Drawing.Size(39, 20)
        Me.text_21.TabIndex = 10
        Me.text_21.Tag = "21"
        Me.text_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_18
        '
        Me.text_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_18.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_18.CbBuscarEntidad = Nothing
        Me.text_18.CbBuscarPosicion = 0
        Me.text_18.CbDecimals = CType(2, Byte)
        Me.text_18.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_18.CbEsRequerido = False
        Me.text_18.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_18.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_18.CbUserValues = Nothing
        Me.text_18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_18.ForeColor = System.Drawing.Color.Red
        Me.text_18.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_18.Location = New System.Drawing.Point(91, 118)
        Me.text_18.MaxLength = 8
        Me.text_18.Name = "text_18"
        Me.text_18.ReadOnly = True
        Me.text_18.Size = New System.Drawing.Size(63, 20)
        Me.text_18.TabIndex = 10356
        Me.text_18.Tag = "18"
        Me.text_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_16
        '
        Me.text_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_16.CbBuscarEntidad = Nothing
        Me.text_16.CbBuscarPosicion = 0
        Me.text_16.CbDecimals = CType(2, Byte)
        Me.text_16.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_16.CbEsRequerido = False
        Me.text_16.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_16.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_16.CbUserValues = Nothing
        Me.text_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_16.ForeColor = System.Drawing.Color.Red
        Me.text_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_16.Location = New System.Drawing.Point(91, 94)
        Me.text_16.MaxLength = 8
        Me.text_16.Name = "text_16"
        Me.text_16.ReadOnly = True
        Me.text_16.Size = New System.Drawing.Size(63, 20)
        Me.text_16.TabIndex = 10353
        Me.text_16.Tag = "16"
        Me.text_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_15
        '
        Me.text_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_15.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_15.CbBuscarEntidad = Nothing
        Me.text_15.CbBuscarPosicion = 0
        Me.text_15.CbDecimals = CType(2, Byte)
        Me.text_15.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_15.CbEsRequerido = False
        Me.text_15.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_15.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_15.CbUserValues = Nothing
        Me.text_15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_15.ForeColor = System.Drawing.Color.Red
        Me.text_15.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_15.Location = New System.Drawing.Point(91, 50)
        Me.text_15.MaxLength = 8
        Me.text_15.Name = "text_15"
        Me.text_15.ReadOnly = True
        Me.text_15.Size = New System.Drawing.Size(63, 20)
        Me.text_15.TabIndex = 10350
        Me.text_15.Tag = "15"
        Me.text_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_13
        '
        Me.text_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_13.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_13.CbBuscarEntidad = Nothing
        Me.text_13.CbBuscarPosicion = 0
        Me.text_13.CbDecimals = CType(2, Byte)
        Me.text_13.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_13.CbEsRequerido = False
        Me.text_13.CbFormat = CLPTextBox.tbFormats.T_Integer
        Me.text_13.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_13.CbUserValues = Nothing
        Me.text_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_13.ForeColor = System.Drawing.Color.Red
        Me.text_13.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_13.Location = New System.Drawing.Point(91, 28)
        Me.text_13.MaxLength = 8
        Me.text_13.Name = "text_13"
        Me.text_13.ReadOnly = True
        Me.text_13.Size = New System.Drawing.Size(63, 20)
        Me.text_13.TabIndex = 10349
        Me.text_13.Tag = "13"
        Me.text_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx16
        '
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(3, 120)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(27, 13)
        Me.LabelEx16.TabIndex = 10366
        Me.LabelEx16.Text = "IVA"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(3, 144)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx1.TabIndex = 10364
        Me.LabelEx1.Text = "R.E. "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx2
        '
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(8, 232)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx2.TabIndex = 10362
        Me.LabelEx2.Text = "Total:"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(3, 168)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx4.TabIndex = 10363
        Me.LabelEx4.Text = "R.F.    "
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'text_17
        '
        Me.text_17.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_17.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_17.BackColor = System.Drawing.Color.White
        Me.text_17.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_17.CbBuscarEntidad = "tipiva"
        Me.text_17.CbBuscarPosicion = 0
        Me.text_17.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.T_Mayusculas
        Me.text_17.ContextMenuStrip = Me.CMCombo
        Me.text_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_17.ForeColor = System.Drawing.Color.Black
        Me.text_17.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_17.FormattingEnabled = True
        Me.text_17.Location = New System.Drawing.Point(30, 117)
        Me.text_17.Name = "text_17"
        Me.text_17.Size = New System.Drawing.Size(59, 21)
        Me.text_17.TabIndex = 8
        Me.text_17.Tag = "17"
        '
        'LabelEx9
        '
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(7, 95)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx9.TabIndex = 10354
        Me.LabelEx9.Text = "Base Imp.:"
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx11
        '
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(11, 30)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx11.TabIndex = 10352
        Me.LabelEx11.Text = "Imp. Líneas : "
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx19
        '
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(3, 52)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx19.TabIndex = 10351
        Me.LabelEx19.Text = "Desc.          "
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'text_5
        '
        Me.text_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_5.CbBuscarEntidad = "clidomiciliofact"
        Me.text_5.CbBuscarPosicion = 1
        Me.text_5.CbDecimals = CType(2, Byte)
        Me.text_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_5.CbEsRequerido = False
        Me.text_5.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.text_5.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_5.CbUserValues = Nothing
        Me.text_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_5.ForeColor = System.Drawing.Color.Red
        Me.text_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_5.Location = New System.Drawing.Point(32, 86)
        Me.text_5.Name = "text_5"
        Me.text_5.ReadOnly = True
        Me.text_5.Size = New System.Drawing.Size(168, 20)
        Me.text_5.TabIndex = 10286
        Me.text_5.Tag = "5"
        '
        'text_7
        '
        Me.text_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_7.CbBuscarEntidad = "clidomiciliofact"
        Me.text_7.CbBuscarPosicion = 3
        Me.text_7.CbDecimals = CType(2, Byte)
        Me.text_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_7.CbEsRequerido = False
        Me.text_7.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.text_7.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_7.CbUserValues = Nothing
        Me.text_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_7.ForeColor = System.Drawing.Color.Red
        Me.text_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_7.Location = New System.Drawing.Point(42, 86)
        Me.text_7.Name = "text_7"
        Me.text_7.ReadOnly = True
        Me.text_7.Size = New System.Drawing.Size(147, 20)
        Me.text_7.TabIndex = 10276
        Me.text_7.Tag = "7"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(-195, 4)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(87, 13)
        Me.LabelEx8.TabIndex = 10275
        Me.LabelEx8.Text = "Nº Fact. Oficial"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(29, 72)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx12.TabIndex = 10283
        Me.LabelEx12.Text = "Dirección"
        '
        'LabelEx46
        '
        Me.LabelEx46.AutoSize = True
        Me.LabelEx46.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx46.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx46.Location = New System.Drawing.Point(152, -1)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx46.TabIndex = 10274
        Me.LabelEx46.Text = "Contador"
        '
        'text_8
        '
        Me.text_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_8.CbBuscarEntidad = "clidomiciliofact"
        Me.text_8.CbBuscarPosicion = 4
        Me.text_8.CbDecimals = CType(2, Byte)
        Me.text_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_8.CbEsRequerido = False
        Me.text_8.CbFormat = CLPTextBox.tbFormats.T_General
        Me.text_8.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_8.CbUserValues = Nothing
        Me.text_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_8.ForeColor = System.Drawing.Color.Red
        Me.text_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_8.Location = New System.Drawing.Point(230, 86)
        Me.text_8.MaxLength = 50
        Me.text_8.Name = "text_8"
        Me.text_8.ReadOnly = True
        Me.text_8.Size = New System.Drawing.Size(62, 20)
        Me.text_8.TabIndex = 10278
        Me.text_8.Tag = "8"
        Me.text_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(584, 70)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(91, 13)
        Me.LabelEx38.TabIndex = 10291
        Me.LabelEx38.Text = "Forma de Pago"
        '
        'text_6
        '
        Me.text_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_6.CbBuscarEntidad = "clidomiciliofact"
        Me.text_6.CbBuscarPosicion = 2
        Me.text_6.CbDecimals = CType(2, Byte)
        Me.text_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_6.CbEsRequerido = False
        Me.text_6.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.text_6.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.text_6.CbUserValues = Nothing
        Me.text_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_6.ForeColor = System.Drawing.Color.Red
        Me.text_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_6.Location = New System.Drawing.Point(207, 86)
        Me.text_6.Name = "text_6"
        Me.text_6.ReadOnly = True
        Me.text_6.Size = New System.Drawing.Size(117, 20)
        Me.text_6.TabIndex = 10277
        Me.text_6.Tag = "6"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(41, 89)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(101, 13)
        Me.LabelEx3.TabIndex = 10281
        Me.LabelEx3.Text = "Provincia Cliente"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(466, 72)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(109, 13)
        Me.LabelEx37.TabIndex = 10290
        Me.LabelEx37.Text = "Condición de Pago"
        '
        'LabelEx49
        '
        Me.LabelEx49.AutoSize = True
        Me.LabelEx49.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx49.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx49.Location = New System.Drawing.Point(205, 70)
        Me.LabelEx49.Name = "LabelEx49"
        Me.LabelEx49.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx49.TabIndex = 10280
        Me.LabelEx49.Text = "Población"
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
        Me.text_1.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.T_Mayusculas
        Me.text_1.CbUserValues = Nothing
        Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_1.ForeColor = System.Drawing.Color.Black
        Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_1.Location = New System.Drawing.Point(2, 13)
        Me.text_1.MaxLength = 50
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(120, 20)
        Me.text_1.TabIndex = 0
        Me.text_1.Tag = "1"
        '
        'LabelEx51
        '
        Me.LabelEx51.AutoSize = True
        Me.LabelEx51.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx51.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx51.Location = New System.Drawing.Point(142, 87)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.Size = New System.Drawing.Size(63, 13)
        Me.LabelEx51.TabIndex = 10279
        Me.LabelEx51.Text = "CP Cliente"
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(382, -1)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(91, 13)
        Me.LabelEx34.TabIndex = 10289
        Me.LabelEx34.Text = "Estado Factura"
        '
        'LabelEx32
        '
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(281, -1)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(110, 13)
        Me.LabelEx32.TabIndex = 10288
        Me.LabelEx32.Text = "Fecha Factura"
        Me.LabelEx32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(367, 4)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx13.TabIndex = 10282
        Me.LabelEx13.Text = "Razón Social"
        '
        'txtclidomiciliofact_0
        '
        Me.txtclidomiciliofact_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtclidomiciliofact_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtclidomiciliofact_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtclidomiciliofact_0.CbBuscarEntidad = Nothing
        Me.txtclidomiciliofact_0.CbBuscarPosicion = 0
        Me.txtclidomiciliofact_0.CbDecimals = CType(2, Byte)
        Me.txtclidomiciliofact_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtclidomiciliofact_0.CbEsRequerido = False
        Me.txtclidomiciliofact_0.CbFormat = CLPTextBox.tbFormats.T_Normal
        Me.txtclidomiciliofact_0.CbTipoTexto = CLPTextBox.TipTexto.T_x_Defecto
        Me.txtclidomiciliofact_0.CbUserValues = Nothing
        Me.txtclidomiciliofact_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtclidomiciliofact_0.ForeColor = System.Drawing.Color.Red
        Me.txtclidomiciliofact_0.ForeColorDisabled = System.Drawing.Color.Red
    End Sub
End Class
