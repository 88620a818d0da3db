Partial Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'txtperincidencia_7
        '
        Me.txtperincidencia_7.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperincidencia_7.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtperincidencia_7.CbUserValues = Nothing
        Me.txtperincidencia_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_7.ForeColor = System.Drawing.Color.Black
        Me.txtperincidencia_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_7.Location = New System.Drawing.Point(47, 106)
        Me.txtperincidencia_7.Multiline = True
        Me.txtperincidencia_7.Name = "txtperincidencia_7"
        Me.txtperincidencia_7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtperincidencia_7.Size = New System.Drawing.Size(576, 98)
        Me.txtperincidencia_7.TabIndex = 4
        Me.txtperincidencia_7.Tag = "7"
        '
        'cmbperincidencia_6
        '
        Me.cmbperincidencia_6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperincidencia_6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperincidencia_6.BackColor = System.Drawing.Color.White
        Me.cmbperincidencia_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperincidencia_6.CbBuscarEntidad = "tipestadoincidencia"
        Me.cmbperincidencia_6.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.cmbperincidencia_6.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.SinTilde
        Me.cmbperincidencia_6.ContextMenuStrip = Me.CMCombo
        Me.cmbperincidencia_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperincidencia_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperincidencia_6.ForeColor = System.Drawing.Color.Black
        Me.cmbperincidencia_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperincidencia_6.FormattingEnabled = True
        Me.cmbperincidencia_6.Location = New System.Drawing.Point(447, 68)
        Me.cmbperincidencia_6.Name = "cmbperincidencia_6"
        Me.cmbperincidencia_6.Size = New System.Drawing.Size(176, 21)
        Me.cmbperincidencia_6.TabIndex = 3
        Me.cmbperincidencia_6.Tag = "6"
        '
        'cmbperincidencia_5
        '
        Me.cmbperincidencia_5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperincidencia_5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperincidencia_5.BackColor = System.Drawing.Color.White
        Me.cmbperincidencia_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperincidencia_5.CbBuscarEntidad = "tipincidencia"
        Me.cmbperincidencia_5.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.cmbperincidencia_5.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.SinTilde
        Me.cmbperincidencia_5.ContextMenuStrip = Me.CMCombo
        Me.cmbperincidencia_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperincidencia_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperincidencia_5.ForeColor = System.Drawing.Color.Black
        Me.cmbperincidencia_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperincidencia_5.FormattingEnabled = True
        Me.cmbperincidencia_5.Location = New System.Drawing.Point(255, 68)
        Me.cmbperincidencia_5.Name = "cmbperincidencia_5"
        Me.cmbperincidencia_5.Size = New System.Drawing.Size(186, 21)
        Me.cmbperincidencia_5.TabIndex = 2
        Me.cmbperincidencia_5.Tag = "5"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(444, 49)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(106, 13)
        Me.LabelEx28.TabIndex = 152
        Me.LabelEx28.Text = "Estado Incidencia"
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(252, 49)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(96, 13)
        Me.LabelEx34.TabIndex = 151
        Me.LabelEx34.Text = "Tipo Incedencia"
        '
        'txtperincidencia_4
        '
        Me.txtperincidencia_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperincidencia_4.CbBuscarEntidad = Nothing
        Me.txtperincidencia_4.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperincidencia_4.CbDecimals = CType(2, Byte)
        Me.txtperincidencia_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperincidencia_4.CbEsRequerido = False
        Me.txtperincidencia_4.CbFormat = CLPTextBox.tbFormats.Número
        Me.txtperincidencia_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperincidencia_4.CbUserValues = Nothing
        Me.txtperincidencia_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_4.ForeColor = System.Drawing.Color.Red
        Me.txtperincidencia_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_4.Location = New System.Drawing.Point(413, 14)
        Me.txtperincidencia_4.Name = "txtperincidencia_4"
        Me.txtperincidencia_4.ReadOnly = True
        Me.txtperincidencia_4.Size = New System.Drawing.Size(60, 20)
        Me.txtperincidencia_4.TabIndex = 2
        Me.txtperincidencia_4.Tag = "4"
        '
        'txtperincidencia_3
        '
        Me.txtperincidencia_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtperincidencia_3.Location = New System.Drawing.Point(258, 14)
        Me.txtperincidencia_3.Name = "txtperincidencia_3"
        Me.txtperincidencia_3.Size = New System.Drawing.Size(95, 20)
        Me.txtperincidencia_3.TabIndex = 1
        Me.txtperincidencia_3.Tag = "3"
        '
        'txtperincidencia_2
        '
        Me.txtperincidencia_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtperincidencia_2.Location = New System.Drawing.Point(90, 14)
        Me.txtperincidencia_2.Name = "txtperincidencia_2"
        Me.txtperincidencia_2.Size = New System.Drawing.Size(94, 20)
        Me.txtperincidencia_2.TabIndex = 0
        Me.txtperincidencia_2.Tag = "2"
        '
        'txtperincidencia_1
        '
        Me.txtperincidencia_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperincidencia_1.CbBuscarEntidad = Nothing
        Me.txtperincidencia_1.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperincidencia_1.CbDecimals = CType(2, Byte)
        Me.txtperincidencia_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperincidencia_1.CbEsRequerido = False
        Me.txtperincidencia_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperincidencia_1.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperincidencia_1.CbUserValues = Nothing
        Me.txtperincidencia_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_1.ForeColor = System.Drawing.Color.Red
        Me.txtperincidencia_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_1.Location = New System.Drawing.Point(149, 128)
        Me.txtperincidencia_1.Name = "txtperincidencia_1"
        Me.txtperincidencia_1.ReadOnly = True
        Me.txtperincidencia_1.Size = New System.Drawing.Size(70, 20)
        Me.txtperincidencia_1.TabIndex = 148
        Me.txtperincidencia_1.Tag = "1"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(359, 18)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx32.TabIndex = 147
        Me.LabelEx32.Text = "Nº Días"
        '
        'LabelEx44
        '
        Me.LabelEx44.AutoSize = True
        Me.LabelEx44.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.Location = New System.Drawing.Point(194, 18)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.Size = New System.Drawing.Size(65, 13)
        Me.LabelEx44.TabIndex = 146
        Me.LabelEx44.Text = "Fecha Fin :"
        '
        'LabelEx45
        '
        Me.LabelEx45.AutoSize = True
        Me.LabelEx45.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx45.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx45.Location = New System.Drawing.Point(11, 18)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx45.TabIndex = 145
        Me.LabelEx45.Text = "Fecha Inicio : "
        '
        'txtperincidencia_0
        '
        Me.txtperincidencia_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperincidencia_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperincidencia_0.CbBuscarEntidad = Nothing
        Me.txtperincidencia_0.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperincidencia_0.CbDecimals = CType(2, Byte)
        Me.txtperincidencia_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperincidencia_0.CbEsRequerido = False
        Me.txtperincidencia_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperincidencia_0.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperincidencia_0.CbUserValues = Nothing
        Me.txtperincidencia_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperincidencia_0.ForeColor = System.Drawing.Color.Red
        Me.txtperincidencia_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperincidencia_0.Location = New System.Drawing.Point(98, 128)
        Me.txtperincidencia_0.Name = "txtperincidencia_0"
        Me.txtperincidencia_0.ReadOnly = True
        Me.txtperincidencia_0.Size = New System.Drawing.Size(32, 20)
        Me.txtperincidencia_0.TabIndex = 142
        Me.txtperincidencia_0.Tag = "0"
        '
        'LabelEx48
        '
        Me.LabelEx48.AutoSize = True
        Me.LabelEx48.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx48.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx48.Location = New System.Drawing.Point(44, 90)
        Me.LabelEx48.Name = "LabelEx48"
        Me.LabelEx48.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx48.TabIndex = 141
        Me.LabelEx48.Text = "Observaciones"
        '
        'text_3
        '
        Me.text_3.BackColor = System.Drawing.Color.White
        Me.text_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_3.CbBuscarEntidad = Nothing
        Me.text_3.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.text_3.CbDecimals = CType(2, Byte)
        Me.text_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_3.CbEsRequerido = False
        Me.text_3.CbFormat = CLPTextBox.tbFormats.None
        Me.text_3.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.text_3.CbUserValues = Nothing
        Me.text_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_3.ForeColor = System.Drawing.Color.Black
        Me.text_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_3.Location = New System.Drawing.Point(505, 15)
        Me.text_3.Name = "text_3"
        Me.text_3.Size = New System.Drawing.Size(173, 20)
        Me.text_3.TabIndex = 2
        Me.text_3.Tag = "3"
        '
        'text_2
        '
        Me.text_2.BackColor = System.Drawing.Color.White
        Me.text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_2.CbBuscarEntidad = Nothing
        Me.text_2.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.text_2.CbDecimals = CType(2, Byte)
        Me.text_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_2.CbEsRequerido = False
        Me.text_2.CbFormat = CLPTextBox.tbFormats.None
        Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.text_2.CbUserValues = Nothing
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColor = System.Drawing.Color.Black
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Location = New System.Drawing.Point(336, 15)
        Me.text_2.Name = "text_2"
        Me.text_2.Size = New System.Drawing.Size(168, 20)
        Me.text_2.TabIndex = 1
        Me.text_2.Tag = "2"
        '
        'text_1
        '
        Me.text_1.BackColor = System.Drawing.Color.White
        Me.text_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_1.CbBuscarEntidad = Nothing
        Me.text_1.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.text_1.CbDecimals = CType(2, Byte)
        Me.text_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_1.CbEsRequerido = False
        Me.text_1.CbFormat = CLPTextBox.tbFormats.None
        Me.text_1.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.text_1.CbUserValues = Nothing
        Me.text_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_1.ForeColor = System.Drawing.Color.Black
        Me.text_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_1.Location = New System.Drawing.Point(5, 15)
        Me.text_1.Name = "text_1"
        Me.text_1.Size = New System.Drawing.Size(329, 20)
        Me.text_1.TabIndex = 0
        Me.text_1.Tag = "1"
        '
        'text_0
        '
        Me.text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_0.CbBuscarEntidad = Nothing
        Me.text_0.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.text_0.CbDecimals = CType(2, Byte)
        Me.text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_0.CbEsRequerido = False
        Me.text_0.CbFormat = CLPTextBox.tbFormats.None
        Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Red
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(20, 15)
        Me.text_0.Name = "text_0"
        Me.text_0.ReadOnly = True
        Me.text_0.Size = New System.Drawing.Size(35, 20)
        Me.text_0.TabIndex = 4
        Me.text_0.Tag = "0"
        '
        'LabelEx54
        '
        Me.LabelEx54.AutoSize = True
        Me.LabelEx54.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx54.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx54.Location = New System.Drawing.Point(507, 1)
        Me.LabelEx54.Name = "LabelEx54"
        Me.LabelEx54.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx54.TabIndex = 101
        Me.LabelEx54.Text = "Apellido 2"
        '
        'LabelEx58
        '
        Me.LabelEx58.AutoSize = True
        Me.LabelEx58.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx58.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx58.Location = New System.Drawing.Point(335, 1)
        Me.LabelEx58.Name = "LabelEx58"
        Me.LabelEx58.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx58.TabIndex = 102
        Me.LabelEx58.Text = "Apellido 1"
        '
        'LabelEx60
        '
        Me.LabelEx60.AutoSize = True
        Me.LabelEx60.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx60.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx60.Location = New System.Drawing.Point(4, -3)
        Me.LabelEx60.Name = "LabelEx60"
        Me.LabelEx60.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx60.TabIndex = 103
        Me.LabelEx60.Text = "Nombre"
        '
        'text_4
        '
        Me.text_4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_4.BackColor = System.Drawing.Color.White
        Me.text_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_4.CbBuscarEntidad = "tipestadopersonal"
        Me.text_4.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.text_4.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.SinTilde
        Me.text_4.ContextMenuStrip = Me.CMCombo
        Me.text_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_4.ForeColor = System.Drawing.Color.Black
        Me.text_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_4.FormattingEnabled = True
        Me.text_4.Location = New System.Drawing.Point(684, 14)
        Me.text_4.Name = "text_4"
        Me.text_4.Size = New System.Drawing.Size(135, 21)
        Me.text_4.TabIndex = 3
        Me.text_4.Tag = "4"
        '
        'LabelEx70
        '
        Me.LabelEx70.AutoSize = True
        Me.LabelEx70.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx70.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx70.Location = New System.Drawing.Point(684, -1)
        Me.LabelEx70.Name = "LabelEx70"
        Me.LabelEx70.Size = New System.Drawing.Size(45, 13)
        Me.LabelEx70.TabIndex = 105
        Me.LabelEx70.Text = "Estado"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.txtperuniforme_4)
        Me.UiTabPage2.Controls.Add(Me.txtperuniforme_3)
        Me.UiTabPage2.Controls.Add(Me.txtperuniforme_2)
        Me.UiTabPage2.Controls.Add(Me.LabelEx9)
        Me.UiTabPage2.Controls.Add(Me.txtperuniforme_0)
        Me.UiTabPage2.Controls.Add(Me.LabelEx8)
        Me.UiTabPage2.Controls.Add(Me.txtperuniforme_1)
        Me.UiTabPage2.Controls.Add(Me.LabelEx7)
        Me.UiTabPage2.Key = "peruniforme"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage2.TabIndex = 15
        Me.UiTabPage2.Tag = "300"
        Me.UiTabPage2.Text = "Uniforme"
        '
        'txtperuniforme_4
        '
        Me.txtperuniforme_4.BackColor = System.Drawing.Color.White
        Me.txtperuniforme_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperuniforme_4.CbBuscarEntidad = Nothing
        Me.txtperuniforme_4.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperuniforme_4.CbDecimals = CType(2, Byte)
        Me.txtperuniforme_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperuniforme_4.CbEsRequerido = False
        Me.txtperuniforme_4.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperuniforme_4.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtperuniforme_4.CbUserValues = Nothing
        Me.txtperuniforme_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperuniforme_4.ForeColor = System.Drawing.Color.Black
        Me.txtperuniforme_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperuniforme_4.Location = New System.Drawing.Point(50, 105)
        Me.txtperuniforme_4.Multiline = True
        Me.txtperuniforme_4.Name = "txtperuniforme_4"
        Me.txtperuniforme_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtperuniforme_4.Size = New System.Drawing.Size(564, 89)
        Me.txtperuniforme_4.TabIndex = 2
        Me.txtperuniforme_4.Tag = "4"
        '
        'txtperuniforme_3
        '
        Me.txtperuniforme_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperuniforme_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperuniforme_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtperuniforme_3.Location = New System.Drawing.Point(100, 10)
        Me.txtperuniforme_3.Name = "txtperuniforme_3"
        Me.txtperuniforme_3.Size = New System.Drawing.Size(94, 20)
        Me.txtperuniforme_3.TabIndex = 0
        Me.txtperuniforme_3.Tag = "3"
        '
        'txtperuniforme_2
        '
        Me.txtperuniforme_2.BackColor = System.Drawing.Color.White
        Me.txtperuniforme_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperuniforme_2.CbBuscarEntidad = Nothing
        Me.txtperuniforme_2.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperuniforme_2.CbDecimals = CType(2, Byte)
        Me.txtperuniforme_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperuniforme_2.CbEsRequerido = False
        Me.txtperuniforme_2.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperuniforme_2.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtperuniforme_2.CbUserValues = Nothing
        Me.txtperuniforme_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperuniforme_2.ForeColor = System.Drawing.Color.Black
        Me.txtperuniforme_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperuniforme_2.Location = New System.Drawing.Point(50, 66)
        Me.txtperuniforme_2.Name = "txtperuniforme_2"
        Me.txtperuniforme_2.Size = New System.Drawing.Size(564, 20)
        Me.txtperuniforme_2.TabIndex = 1
        Me.txtperuniforme_2.Tag = "2"
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(19, 14)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx9.TabIndex = 153
        Me.LabelEx9.Text = "Fecha Inicio : "
        '
        'txtperuniforme_0
        '
        Me.txtperuniforme_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperuniforme_0.CbBuscarEntidad = Nothing
        Me.txtperuniforme_0.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperuniforme_0.CbDecimals = CType(2, Byte)
        Me.txtperuniforme_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperuniforme_0.CbEsRequerido = False
        Me.txtperuniforme_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperuniforme_0.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperuniforme_0.CbUserValues = Nothing
        Me.txtperuniforme_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperuniforme_0.ForeColor = System.Drawing.Color.Red
        Me.txtperuniforme_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperuniforme_0.Location = New System.Drawing.Point(109, 117)
        Me.txtperuniforme_0.Name = "txtperuniforme_0"
        Me.txtperuniforme_0.ReadOnly = True
        Me.txtperuniforme_0.Size = New System.Drawing.Size(22, 20)
        Me.txtperuniforme_0.TabIndex = 152
        Me.txtperuniforme_0.Tag = "0"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(47, 89)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(71, 13)
        Me.LabelEx8.TabIndex = 154
        Me.LabelEx8.Text = "Incidencias"
        '
        'txtperuniforme_1
        '
        Me.txtperuniforme_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperuniforme_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperuniforme_1.CbBuscarEntidad = Nothing
        Me.txtperuniforme_1.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperuniforme_1.CbDecimals = CType(2, Byte)
        Me.txtperuniforme_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperuniforme_1.CbEsRequerido = False
        Me.txtperuniforme_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperuniforme_1.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperuniforme_1.CbUserValues = Nothing
        Me.txtperuniforme_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperuniforme_1.ForeColor = System.Drawing.Color.Red
        Me.txtperuniforme_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperuniforme_1.Location = New System.Drawing.Point(135, 117)
        Me.txtperuniforme_1.Name = "txtperuniforme_1"
        Me.txtperuniforme_1.ReadOnly = True
        Me.txtperuniforme_1.Size = New System.Drawing.Size(47, 20)
        Me.txtperuniforme_1.TabIndex = 156
        Me.txtperuniforme_1.Tag = "1"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(47, 49)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx7.TabIndex = 155
        Me.LabelEx7.Text = "Elemento"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.txtpertelefono_3)
        Me.UiTabPage5.Controls.Add(Me.txtpertelefono_2)
        Me.UiTabPage5.Controls.Add(Me.txtpertelefono_0)
        Me.UiTabPage5.Controls.Add(Me.LabelEx11)
        Me.UiTabPage5.Controls.Add(Me.txtpertelefono_1)
        Me.UiTabPage5.Controls.Add(Me.LabelEx12)
        Me.UiTabPage5.Key = "pertelefono"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage5.TabIndex = 16
        Me.UiTabPage5.Tag = "400"
        Me.UiTabPage5.Text = "Teléfono"
        '
        'txtpertelefono_3
        '
        Me.txtpertelefono_3.BackColor = System.Drawing.Color.White
        Me.txtpertelefono_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpertelefono_3.CbBuscarEntidad = Nothing
        Me.txtpertelefono_3.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtpertelefono_3.CbDecimals = CType(2, Byte)
        Me.txtpertelefono_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpertelefono_3.CbEsRequerido = False
        Me.txtpertelefono_3.CbFormat = CLPTextBox.tbFormats.None
        Me.txtpertelefono_3.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtpertelefono_3.CbUserValues = Nothing
        Me.txtpertelefono_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpertelefono_3.ForeColor = System.Drawing.Color.Black
        Me.txtpertelefono_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpertelefono_3.Location = New System.Drawing.Point(8, 39)
        Me.txtpertelefono_3.Multiline = True
        Me.txtpertelefono_3.Name = "txtpertelefono_3"
        Me.txtpertelefono_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpertelefono_3.Size = New System.Drawing.Size(513, 54)
        Me.txtpertelefono_3.TabIndex = 1
        Me.txtpertelefono_3.Tag = "3"
        '
        'txtpertelefono_2
        '
        Me.txtpertelefono_2.BackColor = System.Drawing.Color.White
        Me.txtpertelefono_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpertelefono_2.CbBuscarEntidad = Nothing
        Me.txtpertelefono_2.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtpertelefono_2.CbDecimals = CType(2, Byte)
        Me.txtpertelefono_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpertelefono_2.CbEsRequerido = False
        Me.txtpertelefono_2.CbFormat = CLPTextBox.tbFormats.Teléfono
        Me.txtpertelefono_2.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtpertelefono_2.CbUserValues = Nothing
        Me.txtpertelefono_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpertelefono_2.ForeColor = System.Drawing.Color.Black
        Me.txtpertelefono_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpertelefono_2.Location = New System.Drawing.Point(82, 3)
        Me.txtpertelefono_2.Name = "txtpertelefono_2"
        Me.txtpertelefono_2.Size = New System.Drawing.Size(163, 20)
        Me.txtpertelefono_2.TabIndex = 0
        Me.txtpertelefono_2.Tag = "2"
        '
        'txtpertelefono_0
        '
        Me.txtpertelefono_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpertelefono_0.CbBuscarEntidad = Nothing
        Me.txtpertelefono_0.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtpertelefono_0.CbDecimals = CType(2, Byte)
        Me.txtpertelefono_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpertelefono_0.CbEsRequerido = False
        Me.txtpertelefono_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtpertelefono_0.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtpertelefono_0.CbUserValues = Nothing
        Me.txtpertelefono_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpertelefono_0.ForeColor = System.Drawing.Color.Red
        Me.txtpertelefono_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpertelefono_0.Location = New System.Drawing.Point(27, 56)
        Me.txtpertelefono_0.Name = "txtpertelefono_0"
        Me.txtpertelefono_0.ReadOnly = True
        Me.txtpertelefono_0.Size = New System.Drawing.Size(22, 20)
        Me.txtpertelefono_0.TabIndex = 160
        Me.txtpertelefono_0.Tag = "0"
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(5, 23)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx11.TabIndex = 162
        Me.LabelEx11.Text = "Descripcion"
        '
        'txtpertelefono_1
        '
        Me.txtpertelefono_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpertelefono_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpertelefono_1.CbBuscarEntidad = Nothing
        Me.txtpertelefono_1.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtpertelefono_1.CbDecimals = CType(2, Byte)
        Me.txtpertelefono_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpertelefono_1.CbEsRequerido = False
        Me.txtpertelefono_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtpertelefono_1.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtpertelefono_1.CbUserValues = Nothing
        Me.txtpertelefono_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpertelefono_1.ForeColor = System.Drawing.Color.Red
        Me.txtpertelefono_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpertelefono_1.Location = New System.Drawing.Point(53, 56)
        Me.txtpertelefono_1.Name = "txtpertelefono_1"
        Me.txtpertelefono_1.ReadOnly = True
        Me.txtpertelefono_1.Size = New System.Drawing.Size(47, 20)
        Me.txtpertelefono_1.TabIndex = 164
        Me.txtpertelefono_1.Tag = "1"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(5, 6)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx12.TabIndex = 163
        Me.LabelEx12.Text = "Nº Teléfono"
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.LabelEx25)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_6)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_4)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_3)
        Me.UiTabPage7.Controls.Add(Me.cmbperidentificacion_2)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_1)
        Me.UiTabPage7.Controls.Add(Me.LabelEx10)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_5)
        Me.UiTabPage7.Controls.Add(Me.LabelEx13)
        Me.UiTabPage7.Controls.Add(Me.LabelEx15)
        Me.UiTabPage7.Controls.Add(Me.txtperidentificacion_0)
        Me.UiTabPage7.Controls.Add(Me.LabelEx24)
        Me.UiTabPage7.Key = "peridentificacion"
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage7.TabIndex = 17
        Me.UiTabPage7.Tag = "400"
        Me.UiTabPage7.Text = "Identificación"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(574, 22)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(116, 13)
        Me.LabelEx25.TabIndex = 163
        Me.LabelEx25.Text = "Nº Seguridad Social"
        '
        'txtperidentificacion_6
        '
        Me.txtperidentificacion_6.BackColor = System.Drawing.Color.White
        Me.txtperidentificacion_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_6.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_6.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperidentificacion_6.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_6.CbEsRequerido = False
        Me.txtperidentificacion_6.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperidentificacion_6.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtperidentificacion_6.CbUserValues = Nothing
        Me.txtperidentificacion_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_6.ForeColor = System.Drawing.Color.Black
        Me.txtperidentificacion_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperidentificacion_6.Location = New System.Drawing.Point(575, 39)
        Me.txtperidentificacion_6.Name = "txtperidentificacion_6"
        Me.txtperidentificacion_6.Size = New System.Drawing.Size(250, 20)
        Me.txtperidentificacion_6.TabIndex = 4
        Me.txtperidentificacion_6.Tag = "6"
        '
        'txtperidentificacion_4
        '
        Me.txtperidentificacion_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_4.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_4.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperidentificacion_4.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_4.CbEsRequerido = False
        Me.txtperidentificacion_4.CbFormat = CLPTextBox.tbFormats.Autorellenar_ceros
        Me.txtperidentificacion_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtperidentificacion_4.CbUserValues = Nothing
        Me.txtperidentificacion_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_4.ForeColor = System.Drawing.Color.Red
        Me.txtperidentificacion_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperidentificacion_4.Location = New System.Drawing.Point(356, 39)
        Me.txtperidentificacion_4.MaxLength = 1
        Me.txtperidentificacion_4.Name = "txtperidentificacion_4"
        Me.txtperidentificacion_4.ReadOnly = True
        Me.txtperidentificacion_4.Size = New System.Drawing.Size(34, 20)
        Me.txtperidentificacion_4.TabIndex = 2
        Me.txtperidentificacion_4.Tag = "4"
        '
        'txtperidentificacion_3
        '
        Me.txtperidentificacion_3.BackColor = System.Drawing.Color.White
        Me.txtperidentificacion_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_3.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_3.CbBuscarPosicion = PREHerramientaBuscar.Profundidad.Profundidad0
        Me.txtperidentificacion_3.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_3.CbEsRequerido = False
        Me.txtperidentificacion_3.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperidentificacion_3.CbTipoTexto = CLPTextBox.TipTexto.SinTilde
        Me.txtperidentificacion_3.CbUserValues = Nothing
        Me.txtperidentificacion_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_3.ForeColor = System.Drawing.Color.Black
        Me.txtperidentificacion_3.ForeColorDisabled = System.Drawing.Color.Red
    End Sub

End Class
