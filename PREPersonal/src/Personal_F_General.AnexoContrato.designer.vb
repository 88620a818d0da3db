Partial Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Personal_F_General))
        Me.txtperanexo_12.BackColor = System.Drawing.Color.White
        Me.txtperanexo_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_12.CbBuscarEntidad = Nothing
        Me.txtperanexo_12.CbBuscarPosicion = 0
        Me.txtperanexo_12.CbDecimals = CType(2, Byte)
        Me.txtperanexo_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_12.CbEsRequerido = False
        Me.txtperanexo_12.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_12.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperanexo_12.CbUserValues = Nothing
        Me.txtperanexo_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_12.ForeColor = System.Drawing.Color.Black
        Me.txtperanexo_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_12.Location = New System.Drawing.Point(196, 75)
        Me.txtperanexo_12.Name = "txtperanexo_12"
        Me.txtperanexo_12.Size = New System.Drawing.Size(75, 20)
        Me.txtperanexo_12.TabIndex = 7
        Me.txtperanexo_12.Tag = "12"
        Me.txtperanexo_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtperanexo_11
        '
        Me.txtperanexo_11.BackColor = System.Drawing.Color.White
        Me.txtperanexo_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_11.CbBuscarEntidad = Nothing
        Me.txtperanexo_11.CbBuscarPosicion = 0
        Me.txtperanexo_11.CbDecimals = CType(2, Byte)
        Me.txtperanexo_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_11.CbEsRequerido = False
        Me.txtperanexo_11.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_11.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperanexo_11.CbUserValues = Nothing
        Me.txtperanexo_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_11.ForeColor = System.Drawing.Color.Black
        Me.txtperanexo_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_11.Location = New System.Drawing.Point(119, 75)
        Me.txtperanexo_11.Name = "txtperanexo_11"
        Me.txtperanexo_11.Size = New System.Drawing.Size(75, 20)
        Me.txtperanexo_11.TabIndex = 6
        Me.txtperanexo_11.Tag = "11"
        Me.txtperanexo_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtperanexo_10
        '
        Me.txtperanexo_10.BackColor = System.Drawing.Color.White
        Me.txtperanexo_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_10.CbBuscarEntidad = Nothing
        Me.txtperanexo_10.CbBuscarPosicion = 0
        Me.txtperanexo_10.CbDecimals = CType(2, Byte)
        Me.txtperanexo_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_10.CbEsRequerido = False
        Me.txtperanexo_10.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_10.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperanexo_10.CbUserValues = Nothing
        Me.txtperanexo_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_10.ForeColor = System.Drawing.Color.Black
        Me.txtperanexo_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_10.Location = New System.Drawing.Point(41, 75)
        Me.txtperanexo_10.Name = "txtperanexo_10"
        Me.txtperanexo_10.Size = New System.Drawing.Size(75, 20)
        Me.txtperanexo_10.TabIndex = 5
        Me.txtperanexo_10.Tag = "10"
        Me.txtperanexo_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkperanexo_8
        '
        Me.chkperanexo_8.BackColor = System.Drawing.Color.Transparent
        Me.chkperanexo_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkperanexo_8.Location = New System.Drawing.Point(609, 72)
        Me.chkperanexo_8.Name = "chkperanexo_8"
        Me.chkperanexo_8.Size = New System.Drawing.Size(74, 23)
        Me.chkperanexo_8.TabIndex = 9
        Me.chkperanexo_8.Tag = "8"
        Me.chkperanexo_8.Text = "Técnico"
        Me.chkperanexo_8.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbperanexo_9
        '
        Me.cmbperanexo_9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperanexo_9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperanexo_9.BackColor = System.Drawing.Color.White
        Me.cmbperanexo_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperanexo_9.CbBuscarEntidad = "tipcatprofesional"
        Me.cmbperanexo_9.CbBuscarPosicion = 0
        Me.cmbperanexo_9.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Numerico
        Me.cmbperanexo_9.ContextMenuStrip = Me.CMCombo
        Me.cmbperanexo_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperanexo_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperanexo_9.ForeColor = System.Drawing.Color.Black
        Me.cmbperanexo_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperanexo_9.FormattingEnabled = True
        Me.cmbperanexo_9.Location = New System.Drawing.Point(277, 74)
        Me.cmbperanexo_9.Name = "cmbperanexo_9"
        Me.cmbperanexo_9.Size = New System.Drawing.Size(326, 21)
        Me.cmbperanexo_9.TabIndex = 8
        Me.cmbperanexo_9.Tag = "9"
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
        'cmbperanexo_6
        '
        Me.cmbperanexo_6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperanexo_6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperanexo_6.BackColor = System.Drawing.Color.White
        Me.cmbperanexo_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperanexo_6.CbBuscarEntidad = "tipdepartamento"
        Me.cmbperanexo_6.CbBuscarPosicion = 0
        Me.cmbperanexo_6.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Numerico
        Me.cmbperanexo_6.ContextMenuStrip = Me.CMCombo
        Me.cmbperanexo_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperanexo_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperanexo_6.ForeColor = System.Drawing.Color.Black
        Me.cmbperanexo_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperanexo_6.FormattingEnabled = True
        Me.cmbperanexo_6.Location = New System.Drawing.Point(446, 31)
        Me.cmbperanexo_6.Name = "cmbperanexo_6"
        Me.cmbperanexo_6.Size = New System.Drawing.Size(195, 21)
        Me.cmbperanexo_6.TabIndex = 4
        Me.cmbperanexo_6.Tag = "6"
        '
        'txtperanexo_2
        '
        Me.txtperanexo_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtperanexo_2.Location = New System.Drawing.Point(196, 32)
        Me.txtperanexo_2.Name = "txtperanexo_2"
        Me.txtperanexo_2.Size = New System.Drawing.Size(103, 20)
        Me.txtperanexo_2.TabIndex = 1
        Me.txtperanexo_2.Tag = "2"
        '
        'cmbperanexo_5
        '
        Me.cmbperanexo_5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperanexo_5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperanexo_5.BackColor = System.Drawing.Color.White
        Me.cmbperanexo_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperanexo_5.CbBuscarEntidad = "tipsexo"
        Me.cmbperanexo_5.CbBuscarPosicion = 0
        Me.cmbperanexo_5.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Numerico
        Me.cmbperanexo_5.ContextMenuStrip = Me.CMCombo
        Me.cmbperanexo_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperanexo_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperanexo_5.ForeColor = System.Drawing.Color.Black
        Me.cmbperanexo_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperanexo_5.FormattingEnabled = True
        Me.cmbperanexo_5.Location = New System.Drawing.Point(340, 31)
        Me.cmbperanexo_5.Name = "cmbperanexo_5"
        Me.cmbperanexo_5.Size = New System.Drawing.Size(100, 21)
        Me.cmbperanexo_5.TabIndex = 3
        Me.cmbperanexo_5.Tag = "5"
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(274, 57)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(128, 13)
        Me.LabelEx38.TabIndex = 118
        Me.LabelEx38.Text = "Categoría Profesional"
        '
        'txtperanexo_1
        '
        Me.txtperanexo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_1.CbBuscarEntidad = Nothing
        Me.txtperanexo_1.CbBuscarPosicion = 0
        Me.txtperanexo_1.CbDecimals = CType(2, Byte)
        Me.txtperanexo_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_1.CbEsRequerido = False
        Me.txtperanexo_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_1.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtperanexo_1.CbUserValues = Nothing
        Me.txtperanexo_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_1.ForeColor = System.Drawing.Color.Red
        Me.txtperanexo_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_1.Location = New System.Drawing.Point(97, 112)
        Me.txtperanexo_1.Name = "txtperanexo_1"
        Me.txtperanexo_1.ReadOnly = True
        Me.txtperanexo_1.Size = New System.Drawing.Size(15, 20)
        Me.txtperanexo_1.TabIndex = 119
        Me.txtperanexo_1.Tag = "1"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(443, 14)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx6.TabIndex = 118
        Me.LabelEx6.Text = "Departamento"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(39, 15)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(85, 13)
        Me.LabelEx5.TabIndex = 117
        Me.LabelEx5.Text = "Nombre Corto"
        '
        'txtperanexo_4
        '
        Me.txtperanexo_4.BackColor = System.Drawing.Color.White
        Me.txtperanexo_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_4.CbBuscarEntidad = Nothing
        Me.txtperanexo_4.CbBuscarPosicion = 0
        Me.txtperanexo_4.CbDecimals = CType(2, Byte)
        Me.txtperanexo_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_4.CbEsRequerido = False
        Me.txtperanexo_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_4.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtperanexo_4.CbUserValues = Nothing
        Me.txtperanexo_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_4.ForeColor = System.Drawing.Color.Black
        Me.txtperanexo_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_4.Location = New System.Drawing.Point(42, 32)
        Me.txtperanexo_4.Name = "txtperanexo_4"
        Me.txtperanexo_4.Size = New System.Drawing.Size(148, 20)
        Me.txtperanexo_4.TabIndex = 0
        Me.txtperanexo_4.Tag = "4"
        '
        'txtperanexo_3
        '
        Me.txtperanexo_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_3.CbBuscarEntidad = Nothing
        Me.txtperanexo_3.CbBuscarPosicion = 0
        Me.txtperanexo_3.CbDecimals = CType(2, Byte)
        Me.txtperanexo_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_3.CbEsRequerido = False
        Me.txtperanexo_3.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtperanexo_3.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtperanexo_3.CbUserValues = Nothing
        Me.txtperanexo_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_3.ForeColor = System.Drawing.Color.Red
        Me.txtperanexo_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_3.Location = New System.Drawing.Point(302, 32)
        Me.txtperanexo_3.Name = "txtperanexo_3"
        Me.txtperanexo_3.ReadOnly = True
        Me.txtperanexo_3.Size = New System.Drawing.Size(33, 20)
        Me.txtperanexo_3.TabIndex = 2
        Me.txtperanexo_3.Tag = "3"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(196, 59)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx37.TabIndex = 116
        Me.LabelEx37.Text = "Nº Ropa"
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(117, 59)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(67, 13)
        Me.LabelEx36.TabIndex = 116
        Me.LabelEx36.Text = "Nº Taquilla"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(38, 59)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx35.TabIndex = 116
        Me.LabelEx35.Text = "Nº Colegiado"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(193, 15)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(106, 13)
        Me.LabelEx4.TabIndex = 116
        Me.LabelEx4.Text = "Fecha Nacimiento"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(301, 16)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(34, 13)
        Me.LabelEx3.TabIndex = 115
        Me.LabelEx3.Text = "Edad"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(337, 15)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(35, 13)
        Me.LabelEx1.TabIndex = 113
        Me.LabelEx1.Text = "Sexo"
        '
        'txtperanexo_0
        '
        Me.txtperanexo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperanexo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperanexo_0.CbBuscarEntidad = Nothing
        Me.txtperanexo_0.CbBuscarPosicion = 0
        Me.txtperanexo_0.CbDecimals = CType(2, Byte)
        Me.txtperanexo_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperanexo_0.CbEsRequerido = False
        Me.txtperanexo_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtperanexo_0.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtperanexo_0.CbUserValues = Nothing
        Me.txtperanexo_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperanexo_0.ForeColor = System.Drawing.Color.Red
        Me.txtperanexo_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperanexo_0.Location = New System.Drawing.Point(160, 112)
        Me.txtperanexo_0.Name = "txtperanexo_0"
        Me.txtperanexo_0.ReadOnly = True
        Me.txtperanexo_0.Size = New System.Drawing.Size(31, 20)
        Me.txtperanexo_0.TabIndex = 112
        Me.txtperanexo_0.Tag = "0"
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(42, 136)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx39.TabIndex = 111
        Me.LabelEx39.Text = "Observaciones"
        '
        'LabelEx90
        '
        Me.LabelEx90.AutoSize = True
        Me.LabelEx90.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx90.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx90.Location = New System.Drawing.Point(41, 98)
        Me.LabelEx90.Name = "LabelEx90"
        Me.LabelEx90.Size = New System.Drawing.Size(37, 13)
        Me.LabelEx90.TabIndex = 111
        Me.LabelEx90.Text = "Email"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.cmbpercontrato_2)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_3)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_4)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_1)
        Me.UiTabPage3.Controls.Add(Me.LabelEx14)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_6)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_5)
        Me.UiTabPage3.Controls.Add(Me.LabelEx49)
        Me.UiTabPage3.Controls.Add(Me.LabelEx16)
        Me.UiTabPage3.Controls.Add(Me.LabelEx17)
        Me.UiTabPage3.Controls.Add(Me.LabelEx43)
        Me.UiTabPage3.Controls.Add(Me.txtpercontrato_0)
        Me.UiTabPage3.Controls.Add(Me.LabelEx20)
        Me.UiTabPage3.Controls.Add(Me.ShapeContainer1)
        Me.UiTabPage3.Key = "percontrato"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage3.TabIndex = 8
        Me.UiTabPage3.Tag = "300"
        Me.UiTabPage3.Text = "Contrato"
        '
        'cmbpercontrato_2
        '
        Me.cmbpercontrato_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpercontrato_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpercontrato_2.BackColor = System.Drawing.Color.White
        Me.cmbpercontrato_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpercontrato_2.CbBuscarEntidad = "tipcontrato"
        Me.cmbpercontrato_2.CbBuscarPosicion = 0
        Me.cmbpercontrato_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Numerico
        Me.cmbpercontrato_2.ContextMenuStrip = Me.CMCombo
        Me.cmbpercontrato_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpercontrato_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpercontrato_2.ForeColor = System.Drawing.Color.Black
        Me.cmbpercontrato_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpercontrato_2.FormattingEnabled = True
        Me.cmbpercontrato_2.Location = New System.Drawing.Point(481, 18)
        Me.cmbpercontrato_2.Name = "cmbpercontrato_2"
        Me.cmbpercontrato_2.Size = New System.Drawing.Size(153, 21)
        Me.cmbpercontrato_2.TabIndex = 3
        Me.cmbpercontrato_2.Tag = "2"
        '
        'txtpercontrato_3
        '
        Me.txtpercontrato_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtpercontrato_3.Location = New System.Drawing.Point(62, 25)
        Me.txtpercontrato_3.Name = "txtpercontrato_3"
        Me.txtpercontrato_3.Size = New System.Drawing.Size(94, 20)
        Me.txtpercontrato_3.TabIndex = 0
        Me.txtpercontrato_3.Tag = "3"
        '
        'txtpercontrato_4
        '
        Me.txtpercontrato_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_4.Checked = False
        Me.txtpercontrato_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtpercontrato_4.Location = New System.Drawing.Point(200, 24)
        Me.txtpercontrato_4.Name = "txtpercontrato_4"
        Me.txtpercontrato_4.ShowCheckBox = True
        Me.txtpercontrato_4.Size = New System.Drawing.Size(110, 20)
        Me.txtpercontrato_4.TabIndex = 1
        Me.txtpercontrato_4.Tag = "4"
        '
        'txtpercontrato_1
        '
        Me.txtpercontrato_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercontrato_1.CbBuscarEntidad = Nothing
        Me.txtpercontrato_1.CbBuscarPosicion = 0
        Me.txtpercontrato_1.CbDecimals = CType(2, Byte)
        Me.txtpercontrato_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercontrato_1.CbEsRequerido = False
        Me.txtpercontrato_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtpercontrato_1.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtpercontrato_1.CbUserValues = Nothing
        Me.txtpercontrato_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_1.ForeColor = System.Drawing.Color.Red
        Me.txtpercontrato_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_1.Location = New System.Drawing.Point(121, 25)
        Me.txtpercontrato_1.Name = "txtpercontrato_1"
        Me.txtpercontrato_1.ReadOnly = True
        Me.txtpercontrato_1.Size = New System.Drawing.Size(13, 20)
        Me.txtpercontrato_1.TabIndex = 151
        Me.txtpercontrato_1.Tag = "1"
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(389, 22)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx14.TabIndex = 150
        Me.LabelEx14.Text = "Tipo Contrato :"
        '
        'txtpercontrato_6
        '
        Me.txtpercontrato_6.BackColor = System.Drawing.Color.White
        Me.txtpercontrato_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercontrato_6.CbBuscarEntidad = Nothing
        Me.txtpercontrato_6.CbBuscarPosicion = 0
        Me.txtpercontrato_6.CbDecimals = CType(2, Byte)
        Me.txtpercontrato_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercontrato_6.CbEsRequerido = False
        Me.txtpercontrato_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtpercontrato_6.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtpercontrato_6.CbUserValues = Nothing
        Me.txtpercontrato_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_6.ForeColor = System.Drawing.Color.Black
        Me.txtpercontrato_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_6.Location = New System.Drawing.Point(23, 151)
        Me.txtpercontrato_6.Multiline = True
        Me.txtpercontrato_6.Name = "txtpercontrato_6"
        Me.txtpercontrato_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpercontrato_6.Size = New System.Drawing.Size(611, 64)
        Me.txtpercontrato_6.TabIndex = 4
        Me.txtpercontrato_6.Tag = "6"
        '
        'txtpercontrato_5
        '
        Me.txtpercontrato_5.BackColor = System.Drawing.Color.White
        Me.txtpercontrato_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercontrato_5.CbBuscarEntidad = Nothing
        Me.txtpercontrato_5.CbBuscarPosicion = 0
        Me.txtpercontrato_5.CbDecimals = CType(2, Byte)
        Me.txtpercontrato_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercontrato_5.CbEsRequerido = False
        Me.txtpercontrato_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtpercontrato_5.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtpercontrato_5.CbUserValues = Nothing
        Me.txtpercontrato_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_5.ForeColor = System.Drawing.Color.Black
        Me.txtpercontrato_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_5.Location = New System.Drawing.Point(23, 69)
        Me.txtpercontrato_5.Multiline = True
        Me.txtpercontrato_5.Name = "txtpercontrato_5"
        Me.txtpercontrato_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpercontrato_5.Size = New System.Drawing.Size(611, 64)
        Me.txtpercontrato_5.TabIndex = 3
        Me.txtpercontrato_5.Tag = "5"
        '
        'LabelEx49
        '
        Me.LabelEx49.AutoSize = True
        Me.LabelEx49.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx49.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx49.Location = New System.Drawing.Point(30, 8)
        Me.LabelEx49.Name = "LabelEx49"
        Me.LabelEx49.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx49.TabIndex = 148
        Me.LabelEx49.Text = "Fecha : "
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(28, 29)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(39, 13)
        Me.LabelEx16.TabIndex = 148
        Me.LabelEx16.Text = "Alta : "
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(162, 29)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx17.TabIndex = 147
        Me.LabelEx17.Text = "Baja : "
        '
        'LabelEx43
        '
        Me.LabelEx43.AutoSize = True
        Me.LabelEx43.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx43.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx43.Location = New System.Drawing.Point(20, 135)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx43.TabIndex = 143
        Me.LabelEx43.Text = "Observaciones"
        '
        'txtpercontrato_0
        '
        Me.txtpercontrato_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercontrato_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercontrato_0.CbBuscarEntidad = Nothing
        Me.txtpercontrato_0.CbBuscarPosicion = 0
        Me.txtpercontrato_0.CbDecimals = CType(2, Byte)
        Me.txtpercontrato_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercontrato_0.CbEsRequerido = False
        Me.txtpercontrato_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtpercontrato_0.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtpercontrato_0.CbUserValues = Nothing
        Me.txtpercontrato_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercontrato_0.ForeColor = System.Drawing.Color.Red
        Me.txtpercontrato_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercontrato_0.Location = New System.Drawing.Point(488, 19)
        Me.txtpercontrato_0.Name = "txtpercontrato_0"
        Me.txtpercontrato_0.ReadOnly = True
        Me.txtpercontrato_0.Size = New System.Drawing.Size(15, 20)
        Me.txtpercontrato_0.TabIndex = 144
        Me.txtpercontrato_0.Tag = "0"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(20, 53)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(71, 13)
        Me.LabelEx20.TabIndex = 143
        Me.LabelEx20.Text = "Incidencias"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(970, 366)
        Me.ShapeContainer1.TabIndex = 152
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(25, 13)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(288, 36)
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.LabelEx47)
        Me.UiTabPage4.Controls.Add(Me.LabelEx23)
        Me.UiTabPage4.Controls.Add(Me.LabelEx22)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_11)
        Me.UiTabPage4.Controls.Add(Me.LabelEx127)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_10)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_9)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_8)
        Me.UiTabPage4.Controls.Add(Me.cmbperbanco_2)
        Me.UiTabPage4.Controls.Add(Me.chkperbanco_7)
        Me.UiTabPage4.Controls.Add(Me.LabelEx126)
        Me.UiTabPage4.Controls.Add(Me.LabelEx125)
        Me.UiTabPage4.Controls.Add(Me.LabelEx46)
        Me.UiTabPage4.Controls.Add(Me.label_1)
        Me.UiTabPage4.Controls.Add(Me.LabelEx2)
        Me.UiTabPage4.Controls.Add(Me.cmbperbanco_6)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_5)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_4)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_3)
        Me.UiTabPage4.Controls.Add(Me.LabelEx21)
        Me.UiTabPage4.Controls.Add(Me.LabelEx18)
        Me.UiTabPage4.Controls.Add(Me.LabelEx19)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_0)
        Me.UiTabPage4.Controls.Add(Me.txtperbanco_1)
        Me.UiTabPage4.Key = "perbanco"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage4.TabIndex = 9
        Me.UiTabPage4.Tag = "375"
        Me.UiTabPage4.Text = "Datos Bancarios"
        '
        'LabelEx47
        '
        Me.LabelEx47.AutoSize = True
        Me.LabelEx47.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx47.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx47.Location = New System.Drawing.Point(399, 30)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx47.TabIndex = 121226
        Me.LabelEx47.Text = "-"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(347, 30)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx23.TabIndex = 121225
        Me.LabelEx23.Text = "-"
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(256, 30)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx22.TabIndex = 121224
        Me.LabelEx22.Text = "-"
        '
        'txtperbanco_11
        '
        Me.txtperbanco_11.BackColor = System.Drawing.Color.White
        Me.txtperbanco_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperbanco_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperbanco_11.CbBuscarEntidad = Nothing
        Me.txtperbanco_11.CbBuscarPosicion = 0
        Me.txtperbanco_11.CbDecimals = CType(2, Byte)
        Me.txtperbanco_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperbanco_11.CbEsRequerido = False
        Me.txtperbanco_11.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtperbanco_11.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperbanco_11.CbUserValues = Nothing
        Me.txtperbanco_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperbanco_11.ForeColor = System.Drawing.Color.Black
        Me.txtperbanco_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperbanco_11.Location = New System.Drawing.Point(412, 26)
        Me.txtperbanco_11.MaxLength = 10
        Me.txtperbanco_11.Name = "txtperbanco_11"
        Me.txtperbanco_11.Size = New System.Drawing.Size(156, 20)
        Me.txtperbanco_11.TabIndex = 3
        Me.txtperbanco_11.Tag = "11"
        '
        'LabelEx127
        '
        Me.LabelEx127.AutoSize = True
        Me.LabelEx127.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx127.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx127.Location = New System.Drawing.Point(410, 10)
        Me.LabelEx127.Name = "LabelEx127"
        Me.LabelEx127.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx127.TabIndex = 121223
        Me.LabelEx127.Text = "Cuenta"
        '
        'txtperbanco_10
        '
        Me.txtperbanco_10.BackColor = System.Drawing.Color.White
        Me.txtperbanco_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperbanco_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperbanco_10.CbBuscarEntidad = Nothing
        Me.txtperbanco_10.CbBuscarPosicion = 0
        Me.txtperbanco_10.CbDecimals = CType(2, Byte)
        Me.txtperbanco_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperbanco_10.CbEsRequerido = False
        Me.txtperbanco_10.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtperbanco_10.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperbanco_10.CbUserValues = Nothing
        Me.txtperbanco_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    End Sub
End Class
