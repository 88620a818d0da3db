Partial Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'txtperidentificacion_3
        '
        Me.txtperidentificacion_3.Location = New System.Drawing.Point(220, 39)
        Me.txtperidentificacion_3.Name = "txtperidentificacion_3"
        Me.txtperidentificacion_3.Size = New System.Drawing.Size(130, 20)
        Me.txtperidentificacion_3.TabIndex = 1
        Me.txtperidentificacion_3.Tag = "3"
        '
        'cmbperidentificacion_2
        '
        Me.cmbperidentificacion_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperidentificacion_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperidentificacion_2.BackColor = System.Drawing.Color.White
        Me.cmbperidentificacion_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperidentificacion_2.CbBuscarEntidad = "tipdocumento"
        Me.cmbperidentificacion_2.CbBuscarPosicion = 0
        Me.cmbperidentificacion_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Otro
        Me.cmbperidentificacion_2.ContextMenuStrip = Me.CMCombo
        Me.cmbperidentificacion_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperidentificacion_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperidentificacion_2.ForeColor = System.Drawing.Color.Black
        Me.cmbperidentificacion_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperidentificacion_2.FormattingEnabled = True
        Me.cmbperidentificacion_2.Location = New System.Drawing.Point(11, 38)
        Me.cmbperidentificacion_2.Name = "cmbperidentificacion_2"
        Me.cmbperidentificacion_2.Size = New System.Drawing.Size(203, 21)
        Me.cmbperidentificacion_2.TabIndex = 0
        Me.cmbperidentificacion_2.Tag = "2"
        '
        'txtperidentificacion_1
        '
        Me.txtperidentificacion_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_1.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_1.CbBuscarPosicion = 0
        Me.txtperidentificacion_1.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_1.CbEsRequerido = False
        Me.txtperidentificacion_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperidentificacion_1.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperidentificacion_1.CbUserValues = Nothing
        Me.txtperidentificacion_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_1.ForeColor = System.Drawing.Color.Red
        Me.txtperidentificacion_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperidentificacion_1.Location = New System.Drawing.Point(48, 39)
        Me.txtperidentificacion_1.Name = "txtperidentificacion_1"
        Me.txtperidentificacion_1.ReadOnly = True
        Me.txtperidentificacion_1.Size = New System.Drawing.Size(15, 20)
        Me.txtperidentificacion_1.TabIndex = 161
        Me.txtperidentificacion_1.Tag = "1"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(8, 23)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(111, 13)
        Me.LabelEx10.TabIndex = 160
        Me.LabelEx10.Text = "Tipo Identificación"
        '
        'txtperidentificacion_5
        '
        Me.txtperidentificacion_5.BackColor = System.Drawing.Color.White
        Me.txtperidentificacion_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_5.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_5.CbBuscarPosicion = 0
        Me.txtperidentificacion_5.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_5.CbEsRequerido = False
        Me.txtperidentificacion_5.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperidentificacion_5.CbTipoTexto = CLPTextBox.TipTexto.Otro
        Me.txtperidentificacion_5.CbUserValues = Nothing
        Me.txtperidentificacion_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_5.ForeColor = System.Drawing.Color.Black
        Me.txtperidentificacion_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperidentificacion_5.Location = New System.Drawing.Point(396, 39)
        Me.txtperidentificacion_5.Name = "txtperidentificacion_5"
        Me.txtperidentificacion_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtperidentificacion_5.Size = New System.Drawing.Size(174, 20)
        Me.txtperidentificacion_5.TabIndex = 3
        Me.txtperidentificacion_5.Tag = "5"
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(217, 23)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(100, 13)
        Me.LabelEx13.TabIndex = 159
        Me.LabelEx13.Text = "Nº Identificación"
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(353, 24)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(37, 13)
        Me.LabelEx15.TabIndex = 158
        Me.LabelEx15.Text = "Letra"
        '
        'txtperidentificacion_0
        '
        Me.txtperidentificacion_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperidentificacion_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperidentificacion_0.CbBuscarEntidad = Nothing
        Me.txtperidentificacion_0.CbBuscarPosicion = 0
        Me.txtperidentificacion_0.CbDecimals = CType(2, Byte)
        Me.txtperidentificacion_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperidentificacion_0.CbEsRequerido = False
        Me.txtperidentificacion_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperidentificacion_0.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperidentificacion_0.CbUserValues = Nothing
        Me.txtperidentificacion_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperidentificacion_0.ForeColor = System.Drawing.Color.Red
        Me.txtperidentificacion_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperidentificacion_0.Location = New System.Drawing.Point(69, 39)
        Me.txtperidentificacion_0.Name = "txtperidentificacion_0"
        Me.txtperidentificacion_0.ReadOnly = True
        Me.txtperidentificacion_0.Size = New System.Drawing.Size(20, 20)
        Me.txtperidentificacion_0.TabIndex = 157
        Me.txtperidentificacion_0.Tag = "0"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(398, 24)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(26, 13)
        Me.LabelEx24.TabIndex = 156
        Me.LabelEx24.Text = "CIP"
        '
        'UiTabPage10
        '
        Me.UiTabPage10.Controls.Add(Me.txtperleyenda_2)
        Me.UiTabPage10.Controls.Add(Me.txtperleyenda_1)
        Me.UiTabPage10.Controls.Add(Me.LabelEx26)
        Me.UiTabPage10.Controls.Add(Me.txtperleyenda_0)
        Me.UiTabPage10.Key = "perleyenda"
        Me.UiTabPage10.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage10.Name = "UiTabPage10"
        Me.UiTabPage10.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage10.TabIndex = 18
        Me.UiTabPage10.Tag = "-1"
        Me.UiTabPage10.Text = "Leyenda"
        '
        'txtperleyenda_2
        '
        Me.txtperleyenda_2.BackColor = System.Drawing.Color.White
        Me.txtperleyenda_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperleyenda_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperleyenda_2.CbBuscarEntidad = Nothing
        Me.txtperleyenda_2.CbBuscarPosicion = 0
        Me.txtperleyenda_2.CbDecimals = CType(2, Byte)
        Me.txtperleyenda_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperleyenda_2.CbEsRequerido = False
        Me.txtperleyenda_2.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperleyenda_2.CbTipoTexto = CLPTextBox.TipTexto.Otro
        Me.txtperleyenda_2.CbUserValues = Nothing
        Me.txtperleyenda_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperleyenda_2.ForeColor = System.Drawing.Color.Black
        Me.txtperleyenda_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperleyenda_2.Location = New System.Drawing.Point(119, 41)
        Me.txtperleyenda_2.Name = "txtperleyenda_2"
        Me.txtperleyenda_2.Size = New System.Drawing.Size(430, 20)
        Me.txtperleyenda_2.TabIndex = 1
        Me.txtperleyenda_2.Tag = "2"
        '
        'txtperleyenda_1
        '
        Me.txtperleyenda_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperleyenda_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperleyenda_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperleyenda_1.CbBuscarEntidad = Nothing
        Me.txtperleyenda_1.CbBuscarPosicion = 0
        Me.txtperleyenda_1.CbDecimals = CType(2, Byte)
        Me.txtperleyenda_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperleyenda_1.CbEsRequerido = False
        Me.txtperleyenda_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperleyenda_1.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperleyenda_1.CbUserValues = Nothing
        Me.txtperleyenda_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperleyenda_1.ForeColor = System.Drawing.Color.Red
        Me.txtperleyenda_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperleyenda_1.Location = New System.Drawing.Point(156, 41)
        Me.txtperleyenda_1.Name = "txtperleyenda_1"
        Me.txtperleyenda_1.ReadOnly = True
        Me.txtperleyenda_1.Size = New System.Drawing.Size(15, 20)
        Me.txtperleyenda_1.TabIndex = 165
        Me.txtperleyenda_1.Tag = "1"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(116, 25)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx26.TabIndex = 164
        Me.LabelEx26.Text = "Nombre"
        '
        'txtperleyenda_0
        '
        Me.txtperleyenda_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperleyenda_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperleyenda_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperleyenda_0.CbBuscarEntidad = Nothing
        Me.txtperleyenda_0.CbBuscarPosicion = 0
        Me.txtperleyenda_0.CbDecimals = CType(2, Byte)
        Me.txtperleyenda_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperleyenda_0.CbEsRequerido = False
        Me.txtperleyenda_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperleyenda_0.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperleyenda_0.CbUserValues = Nothing
        Me.txtperleyenda_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperleyenda_0.ForeColor = System.Drawing.Color.Red
        Me.txtperleyenda_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperleyenda_0.Location = New System.Drawing.Point(119, 41)
        Me.txtperleyenda_0.Name = "txtperleyenda_0"
        Me.txtperleyenda_0.ReadOnly = True
        Me.txtperleyenda_0.Size = New System.Drawing.Size(20, 20)
        Me.txtperleyenda_0.TabIndex = 163
        Me.txtperleyenda_0.Tag = "0"
        '
        'UiTabPage11
        '
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_9)
        Me.UiTabPage11.Controls.Add(Me.LabelEx62)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_8)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_5)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_7)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_4)
        Me.UiTabPage11.Controls.Add(Me.LabelEx55)
        Me.UiTabPage11.Controls.Add(Me.LabelEx57)
        Me.UiTabPage11.Controls.Add(Me.LabelEx53)
        Me.UiTabPage11.Controls.Add(Me.LabelEx56)
        Me.UiTabPage11.Controls.Add(Me.LabelEx52)
        Me.UiTabPage11.Controls.Add(Me.LabelEx61)
        Me.UiTabPage11.Controls.Add(Me.LabelEx59)
        Me.UiTabPage11.Controls.Add(Me.LabelEx51)
        Me.UiTabPage11.Controls.Add(Me.LabelEx50)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_6)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_3)
        Me.UiTabPage11.Controls.Add(Me.cmbperhorario_2)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_1)
        Me.UiTabPage11.Controls.Add(Me.txtperhorario_0)
        Me.UiTabPage11.Controls.Add(Me.ShapeContainer2)
        Me.UiTabPage11.Key = "perhorario"
        Me.UiTabPage11.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage11.Name = "UiTabPage11"
        Me.UiTabPage11.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage11.TabIndex = 19
        Me.UiTabPage11.Tag = "400"
        Me.UiTabPage11.Text = "Horario"
        '
        'txtperhorario_9
        '
        Me.txtperhorario_9.BackColor = System.Drawing.Color.White
        Me.txtperhorario_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperhorario_9.CbBuscarEntidad = Nothing
        Me.txtperhorario_9.CbBuscarPosicion = 0
        Me.txtperhorario_9.CbDecimals = CType(2, Byte)
        Me.txtperhorario_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperhorario_9.CbEsRequerido = False
        Me.txtperhorario_9.CbFormat = CLPTextBox.tbFormats.Hora
        Me.txtperhorario_9.CbTipoTexto = CLPTextBox.TipTexto.Otro
        Me.txtperhorario_9.CbUserValues = Nothing
        Me.txtperhorario_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_9.ForeColor = System.Drawing.Color.Black
        Me.txtperhorario_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_9.Location = New System.Drawing.Point(331, 1)
        Me.txtperhorario_9.MaxLength = 5
        Me.txtperhorario_9.Name = "txtperhorario_9"
        Me.txtperhorario_9.Size = New System.Drawing.Size(53, 20)
        Me.txtperhorario_9.TabIndex = 2
        Me.txtperhorario_9.Tag = "9"
        Me.txtperhorario_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx62
        '
        Me.LabelEx62.AutoSize = True
        Me.LabelEx62.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx62.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx62.Location = New System.Drawing.Point(1, 3)
        Me.LabelEx62.Name = "LabelEx62"
        Me.LabelEx62.Size = New System.Drawing.Size(327, 13)
        Me.LabelEx62.TabIndex = 12323
        Me.LabelEx62.Text = "¿Cada cuantos intervalos quiere tener un intervalo libre?"
        '
        'txtperhorario_8
        '
        Me.txtperhorario_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_8.CustomFormat = "HH:mm"
        Me.txtperhorario_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtperhorario_8.Location = New System.Drawing.Point(312, 53)
        Me.txtperhorario_8.Name = "txtperhorario_8"
        Me.txtperhorario_8.ShowUpDown = True
        Me.txtperhorario_8.Size = New System.Drawing.Size(59, 20)
        Me.txtperhorario_8.TabIndex = 4
        Me.txtperhorario_8.Tag = "8"
        '
        'txtperhorario_5
        '
        Me.txtperhorario_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_5.CustomFormat = "HH:mm"
        Me.txtperhorario_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtperhorario_5.Location = New System.Drawing.Point(89, 53)
        Me.txtperhorario_5.Name = "txtperhorario_5"
        Me.txtperhorario_5.ShowUpDown = True
        Me.txtperhorario_5.Size = New System.Drawing.Size(59, 20)
        Me.txtperhorario_5.TabIndex = 1
        Me.txtperhorario_5.Tag = "5"
        '
        'txtperhorario_7
        '
        Me.txtperhorario_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_7.CustomFormat = "HH:mm"
        Me.txtperhorario_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtperhorario_7.Location = New System.Drawing.Point(250, 53)
        Me.txtperhorario_7.Name = "txtperhorario_7"
        Me.txtperhorario_7.ShowUpDown = True
        Me.txtperhorario_7.Size = New System.Drawing.Size(57, 20)
        Me.txtperhorario_7.TabIndex = 3
        Me.txtperhorario_7.Tag = "7"
        '
        'txtperhorario_4
        '
        Me.txtperhorario_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_4.CustomFormat = "HH:mm"
        Me.txtperhorario_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtperhorario_4.Location = New System.Drawing.Point(24, 53)
        Me.txtperhorario_4.Name = "txtperhorario_4"
        Me.txtperhorario_4.ShowUpDown = True
        Me.txtperhorario_4.Size = New System.Drawing.Size(59, 20)
        Me.txtperhorario_4.TabIndex = 0
        Me.txtperhorario_4.Tag = "4"
        '
        'LabelEx55
        '
        Me.LabelEx55.AutoSize = True
        Me.LabelEx55.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx55.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx55.Location = New System.Drawing.Point(373, 39)
        Me.LabelEx55.Name = "LabelEx55"
        Me.LabelEx55.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx55.TabIndex = 12323
        Me.LabelEx55.Text = "Intervalo"
        '
        'LabelEx57
        '
        Me.LabelEx57.AutoSize = True
        Me.LabelEx57.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx57.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx57.Location = New System.Drawing.Point(311, 39)
        Me.LabelEx57.Name = "LabelEx57"
        Me.LabelEx57.Size = New System.Drawing.Size(23, 13)
        Me.LabelEx57.TabIndex = 12323
        Me.LabelEx57.Text = "Fin"
        '
        'LabelEx53
        '
        Me.LabelEx53.AutoSize = True
        Me.LabelEx53.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx53.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx53.Location = New System.Drawing.Point(90, 39)
        Me.LabelEx53.Name = "LabelEx53"
        Me.LabelEx53.Size = New System.Drawing.Size(23, 13)
        Me.LabelEx53.TabIndex = 12323
        Me.LabelEx53.Text = "Fin"
        '
        'LabelEx56
        '
        Me.LabelEx56.AutoSize = True
        Me.LabelEx56.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx56.Location = New System.Drawing.Point(247, 39)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx56.TabIndex = 12323
        Me.LabelEx56.Text = "Inicio"
        '
        'LabelEx52
        '
        Me.LabelEx52.AutoSize = True
        Me.LabelEx52.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx52.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx52.Location = New System.Drawing.Point(23, 39)
        Me.LabelEx52.Name = "LabelEx52"
        Me.LabelEx52.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx52.TabIndex = 12323
        Me.LabelEx52.Text = "Inicio"
        '
        'LabelEx61
        '
        Me.LabelEx61.AutoSize = True
        Me.LabelEx61.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx61.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx61.Location = New System.Drawing.Point(242, 22)
        Me.LabelEx61.Name = "LabelEx61"
        Me.LabelEx61.Size = New System.Drawing.Size(144, 13)
        Me.LabelEx61.TabIndex = 12323
        Me.LabelEx61.Text = "Inicio de Turno de Tarde"
        '
        'LabelEx59
        '
        Me.LabelEx59.AutoSize = True
        Me.LabelEx59.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx59.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx59.Location = New System.Drawing.Point(18, 22)
        Me.LabelEx59.Name = "LabelEx59"
        Me.LabelEx59.Size = New System.Drawing.Size(156, 13)
        Me.LabelEx59.TabIndex = 12323
        Me.LabelEx59.Text = "Inicio de Turno de Mañana"
        '
        'LabelEx51
        '
        Me.LabelEx51.AutoSize = True
        Me.LabelEx51.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx51.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx51.Location = New System.Drawing.Point(151, 39)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx51.TabIndex = 12323
        Me.LabelEx51.Text = "Intervalo"
        '
        'LabelEx50
        '
        Me.LabelEx50.AutoSize = True
        Me.LabelEx50.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx50.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx50.Location = New System.Drawing.Point(445, 37)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.Size = New System.Drawing.Size(25, 13)
        Me.LabelEx50.TabIndex = 12323
        Me.LabelEx50.Text = "Día"
        '
        'txtperhorario_6
        '
        Me.txtperhorario_6.BackColor = System.Drawing.Color.White
        Me.txtperhorario_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperhorario_6.CbBuscarEntidad = Nothing
        Me.txtperhorario_6.CbBuscarPosicion = 0
        Me.txtperhorario_6.CbDecimals = CType(2, Byte)
        Me.txtperhorario_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperhorario_6.CbEsRequerido = False
        Me.txtperhorario_6.CbFormat = CLPTextBox.tbFormats.Hora
        Me.txtperhorario_6.CbTipoTexto = CLPTextBox.TipTexto.Otro
        Me.txtperhorario_6.CbUserValues = Nothing
        Me.txtperhorario_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_6.ForeColor = System.Drawing.Color.Black
        Me.txtperhorario_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_6.Location = New System.Drawing.Point(375, 53)
        Me.txtperhorario_6.MaxLength = 5
        Me.txtperhorario_6.Name = "txtperhorario_6"
        Me.txtperhorario_6.Size = New System.Drawing.Size(53, 20)
        Me.txtperhorario_6.TabIndex = 5
        Me.txtperhorario_6.Tag = "6"
        Me.txtperhorario_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtperhorario_3
        '
        Me.txtperhorario_3.BackColor = System.Drawing.Color.White
        Me.txtperhorario_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperhorario_3.CbBuscarEntidad = Nothing
        Me.txtperhorario_3.CbBuscarPosicion = 0
        Me.txtperhorario_3.CbDecimals = CType(2, Byte)
        Me.txtperhorario_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperhorario_3.CbEsRequerido = False
        Me.txtperhorario_3.CbFormat = CLPTextBox.tbFormats.Hora
        Me.txtperhorario_3.CbTipoTexto = CLPTextBox.TipTexto.Otro
        Me.txtperhorario_3.CbUserValues = Nothing
        Me.txtperhorario_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_3.ForeColor = System.Drawing.Color.Black
        Me.txtperhorario_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_3.Location = New System.Drawing.Point(154, 53)
        Me.txtperhorario_3.MaxLength = 5
        Me.txtperhorario_3.Name = "txtperhorario_3"
        Me.txtperhorario_3.Size = New System.Drawing.Size(53, 20)
        Me.txtperhorario_3.TabIndex = 2
        Me.txtperhorario_3.Tag = "3"
        Me.txtperhorario_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbperhorario_2
        '
        Me.cmbperhorario_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbperhorario_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbperhorario_2.BackColor = System.Drawing.Color.White
        Me.cmbperhorario_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbperhorario_2.CbBuscarEntidad = "tipdia"
        Me.cmbperhorario_2.CbBuscarPosicion = 0
        Me.cmbperhorario_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Otro
        Me.cmbperhorario_2.ContextMenuStrip = Me.CMCombo
        Me.cmbperhorario_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbperhorario_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbperhorario_2.ForeColor = System.Drawing.Color.Black
        Me.cmbperhorario_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbperhorario_2.FormattingEnabled = True
        Me.cmbperhorario_2.Location = New System.Drawing.Point(448, 53)
        Me.cmbperhorario_2.Name = "cmbperhorario_2"
        Me.cmbperhorario_2.Size = New System.Drawing.Size(171, 21)
        Me.cmbperhorario_2.TabIndex = 6
        Me.cmbperhorario_2.Tag = "2"
        '
        'txtperhorario_1
        '
        Me.txtperhorario_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperhorario_1.CbBuscarEntidad = Nothing
        Me.txtperhorario_1.CbBuscarPosicion = 0
        Me.txtperhorario_1.CbDecimals = CType(2, Byte)
        Me.txtperhorario_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperhorario_1.CbEsRequerido = False
        Me.txtperhorario_1.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperhorario_1.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperhorario_1.CbUserValues = Nothing
        Me.txtperhorario_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_1.ForeColor = System.Drawing.Color.Red
        Me.txtperhorario_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_1.Location = New System.Drawing.Point(480, 54)
        Me.txtperhorario_1.Name = "txtperhorario_1"
        Me.txtperhorario_1.ReadOnly = True
        Me.txtperhorario_1.Size = New System.Drawing.Size(26, 20)
        Me.txtperhorario_1.TabIndex = 3213
        Me.txtperhorario_1.Tag = "1"
        '
        'txtperhorario_0
        '
        Me.txtperhorario_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtperhorario_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtperhorario_0.CbBuscarEntidad = Nothing
        Me.txtperhorario_0.CbBuscarPosicion = 0
        Me.txtperhorario_0.CbDecimals = CType(2, Byte)
        Me.txtperhorario_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtperhorario_0.CbEsRequerido = False
        Me.txtperhorario_0.CbFormat = CLPTextBox.tbFormats.None
        Me.txtperhorario_0.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txtperhorario_0.CbUserValues = Nothing
        Me.txtperhorario_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtperhorario_0.ForeColor = System.Drawing.Color.Red
        Me.txtperhorario_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtperhorario_0.Location = New System.Drawing.Point(448, 54)
        Me.txtperhorario_0.Name = "txtperhorario_0"
        Me.txtperhorario_0.ReadOnly = True
        Me.txtperhorario_0.Size = New System.Drawing.Size(26, 20)
        Me.txtperhorario_0.TabIndex = 12321
        Me.txtperhorario_0.Tag = "0"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(970, 366)
        Me.ShapeContainer2.TabIndex = 12324
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(12, 28)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(199, 47)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(237, 29)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(199, 47)
        '
        'UiTabPage12
        '
        Me.UiTabPage12.Controls.Add(Me.txtpercfgagecita_3)
        Me.UiTabPage12.Controls.Add(Me.LabelEx64)
    End Sub
End Class
