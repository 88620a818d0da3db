Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        Me.UiTabPage25.Controls.Add(Me.LabelEx144)
        Me.UiTabPage25.Controls.Add(Me.LabelEx143)
        Me.UiTabPage25.Controls.Add(Me.LabelEx141)
        Me.UiTabPage25.Controls.Add(Me.LabelEx140)
        Me.UiTabPage25.Controls.Add(Me.LabelEx139)
        Me.UiTabPage25.Controls.Add(Me.LabelEx138)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_10)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_9)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_8)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_5)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_7)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_4)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_2)
        Me.UiTabPage25.Controls.Add(Me.cmbhisdiagnosticomedico_3)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_1)
        Me.UiTabPage25.Controls.Add(Me.txthisdiagnosticomedico_0)
        Me.UiTabPage25.Key = "hisdiagnosticomedico"
        Me.UiTabPage25.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage25.Name = "UiTabPage25"
        Me.UiTabPage25.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage25.TabIndex = 30
        Me.UiTabPage25.Tag = "170"
        Me.UiTabPage25.Text = "Diagnostico Médico"
        '
        'txthisdiagnosticomedico_11
        '
        Me.txthisdiagnosticomedico_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthisdiagnosticomedico_11.Location = New System.Drawing.Point(347, 5)
        Me.txthisdiagnosticomedico_11.Name = "txthisdiagnosticomedico_11"
        Me.txthisdiagnosticomedico_11.Size = New System.Drawing.Size(94, 20)
        Me.txthisdiagnosticomedico_11.TabIndex = 363
        Me.txthisdiagnosticomedico_11.Tag = "11"
        '
        'LabelEx142
        '
        Me.LabelEx142.AutoSize = True
        Me.LabelEx142.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx142.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx142.Location = New System.Drawing.Point(298, 8)
        Me.LabelEx142.Name = "LabelEx142"
        Me.LabelEx142.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx142.TabIndex = 364
        Me.LabelEx142.Text = "Fecha  : "
        '
        'txthisdiagnosticomedico_6
        '
        Me.txthisdiagnosticomedico_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_6.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_6.CbBuscarPosicion = 2
        Me.txthisdiagnosticomedico_6.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_6.CbEsRequerido = False
        Me.txthisdiagnosticomedico_6.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_6.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_6.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_6.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_6.Location = New System.Drawing.Point(10, 82)
        Me.txthisdiagnosticomedico_6.Multiline = True
        Me.txthisdiagnosticomedico_6.Name = "txthisdiagnosticomedico_6"
        Me.txthisdiagnosticomedico_6.ReadOnly = True
        Me.txthisdiagnosticomedico_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdiagnosticomedico_6.Size = New System.Drawing.Size(730, 36)
        Me.txthisdiagnosticomedico_6.TabIndex = 84
        Me.txthisdiagnosticomedico_6.Tag = "6"
        '
        'LabelEx145
        '
        Me.LabelEx145.AutoSize = True
        Me.LabelEx145.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx145.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx145.Location = New System.Drawing.Point(7, 209)
        Me.LabelEx145.Name = "LabelEx145"
        Me.LabelEx145.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx145.TabIndex = 300
        Me.LabelEx145.Text = "Observaciones"
        '
        'LabelEx144
        '
        Me.LabelEx144.AutoSize = True
        Me.LabelEx144.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx144.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx144.Location = New System.Drawing.Point(10, 7)
        Me.LabelEx144.Name = "LabelEx144"
        Me.LabelEx144.Size = New System.Drawing.Size(82, 13)
        Me.LabelEx144.TabIndex = 299
        Me.LabelEx144.Text = "Diagnóstico : "
        '
        'LabelEx143
        '
        Me.LabelEx143.AutoSize = True
        Me.LabelEx143.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx143.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx143.Location = New System.Drawing.Point(7, 157)
        Me.LabelEx143.Name = "LabelEx143"
        Me.LabelEx143.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx143.TabIndex = 298
        Me.LabelEx143.Text = "Observaciones"
        '
        'LabelEx141
        '
        Me.LabelEx141.AutoSize = True
        Me.LabelEx141.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx141.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx141.Location = New System.Drawing.Point(140, 122)
        Me.LabelEx141.Name = "LabelEx141"
        Me.LabelEx141.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx141.TabIndex = 296
        Me.LabelEx141.Text = "Fecha Fin"
        '
        'LabelEx140
        '
        Me.LabelEx140.AutoSize = True
        Me.LabelEx140.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx140.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx140.Location = New System.Drawing.Point(41, 122)
        Me.LabelEx140.Name = "LabelEx140"
        Me.LabelEx140.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx140.TabIndex = 295
        Me.LabelEx140.Text = "Fecha Inicio"
        '
        'LabelEx139
        '
        Me.LabelEx139.AutoSize = True
        Me.LabelEx139.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx139.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx139.Location = New System.Drawing.Point(6, 67)
        Me.LabelEx139.Name = "LabelEx139"
        Me.LabelEx139.Size = New System.Drawing.Size(122, 13)
        Me.LabelEx139.TabIndex = 294
        Me.LabelEx139.Text = "Descripción  C.I.E. 10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelEx138
        '
        Me.LabelEx138.AutoSize = True
        Me.LabelEx138.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx138.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx138.Location = New System.Drawing.Point(42, 29)
        Me.LabelEx138.Name = "LabelEx138"
        Me.LabelEx138.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx138.TabIndex = 293
        Me.LabelEx138.Text = "Código C.I.E. 10"
        '
        'txthisdiagnosticomedico_10
        '
        Me.txthisdiagnosticomedico_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_10.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisdiagnosticomedico_10.CbBuscarPosicion = 3
        Me.txthisdiagnosticomedico_10.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_10.CbEsRequerido = False
        Me.txthisdiagnosticomedico_10.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_10.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_10.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_10.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_10.Location = New System.Drawing.Point(10, 173)
        Me.txthisdiagnosticomedico_10.Multiline = True
        Me.txthisdiagnosticomedico_10.Name = "txthisdiagnosticomedico_10"
        Me.txthisdiagnosticomedico_10.ReadOnly = True
        Me.txthisdiagnosticomedico_10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdiagnosticomedico_10.Size = New System.Drawing.Size(730, 36)
        Me.txthisdiagnosticomedico_10.TabIndex = 90
        Me.txthisdiagnosticomedico_10.Tag = "10"
        '
        'txthisdiagnosticomedico_9
        '
        Me.txthisdiagnosticomedico_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_9.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisdiagnosticomedico_9.CbBuscarPosicion = 2
        Me.txthisdiagnosticomedico_9.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_9.CbEsRequerido = False
        Me.txthisdiagnosticomedico_9.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_9.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_9.CbUserValues = ""
        Me.txthisdiagnosticomedico_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_9.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_9.Location = New System.Drawing.Point(141, 136)
        Me.txthisdiagnosticomedico_9.Name = "txthisdiagnosticomedico_9"
        Me.txthisdiagnosticomedico_9.ReadOnly = True
        Me.txthisdiagnosticomedico_9.Size = New System.Drawing.Size(80, 20)
        Me.txthisdiagnosticomedico_9.TabIndex = 88
        Me.txthisdiagnosticomedico_9.Tag = "9"
        '
        'txthisdiagnosticomedico_8
        '
        Me.txthisdiagnosticomedico_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_8.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisdiagnosticomedico_8.CbBuscarPosicion = 1
        Me.txthisdiagnosticomedico_8.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_8.CbEsRequerido = False
        Me.txthisdiagnosticomedico_8.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_8.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_8.CbUserValues = ""
        Me.txthisdiagnosticomedico_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_8.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_8.Location = New System.Drawing.Point(43, 136)
        Me.txthisdiagnosticomedico_8.Name = "txthisdiagnosticomedico_8"
        Me.txthisdiagnosticomedico_8.ReadOnly = True
        Me.txthisdiagnosticomedico_8.Size = New System.Drawing.Size(80, 20)
        Me.txthisdiagnosticomedico_8.TabIndex = 87
        Me.txthisdiagnosticomedico_8.Tag = "8"
        '
        'txthisdiagnosticomedico_5
        '
        Me.txthisdiagnosticomedico_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_5.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisdiagnosticomedico_5.CbBuscarPosicion = 0
        Me.txthisdiagnosticomedico_5.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_5.CbEsRequerido = False
        Me.txthisdiagnosticomedico_5.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_5.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_5.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_5.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_5.Location = New System.Drawing.Point(95, 136)
        Me.txthisdiagnosticomedico_5.Name = "txthisdiagnosticomedico_5"
        Me.txthisdiagnosticomedico_5.ReadOnly = True
        Me.txthisdiagnosticomedico_5.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_5.TabIndex = 85
        Me.txthisdiagnosticomedico_5.Tag = "5"
        '
        'txthisdiagnosticomedico_7
        '
        Me.txthisdiagnosticomedico_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_7.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_7.CbBuscarPosicion = 1
        Me.txthisdiagnosticomedico_7.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_7.CbEsRequerido = False
        Me.txthisdiagnosticomedico_7.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_7.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_7.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_7.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_7.Location = New System.Drawing.Point(45, 43)
        Me.txthisdiagnosticomedico_7.Name = "txthisdiagnosticomedico_7"
        Me.txthisdiagnosticomedico_7.ReadOnly = True
        Me.txthisdiagnosticomedico_7.Size = New System.Drawing.Size(89, 20)
        Me.txthisdiagnosticomedico_7.TabIndex = 83
        Me.txthisdiagnosticomedico_7.Tag = "7"
        '
        'txthisdiagnosticomedico_4
        '
        Me.txthisdiagnosticomedico_4.BackColor = System.Drawing.Color.White
        Me.txthisdiagnosticomedico_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_4.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_4.CbBuscarPosicion = 0
        Me.txthisdiagnosticomedico_4.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_4.CbEsRequerido = False
        Me.txthisdiagnosticomedico_4.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_4.CbTipoTexto = CLPTextBox.TipTexto.memo
        Me.txthisdiagnosticomedico_4.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_4.ForeColor = System.Drawing.Color.Black
        Me.txthisdiagnosticomedico_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_4.Location = New System.Drawing.Point(10, 225)
        Me.txthisdiagnosticomedico_4.Multiline = True
        Me.txthisdiagnosticomedico_4.Name = "txthisdiagnosticomedico_4"
        Me.txthisdiagnosticomedico_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdiagnosticomedico_4.Size = New System.Drawing.Size(730, 82)
        Me.txthisdiagnosticomedico_4.TabIndex = 3
        Me.txthisdiagnosticomedico_4.Tag = "4"
        '
        'txthisdiagnosticomedico_2
        '
        Me.txthisdiagnosticomedico_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_2.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_2.CbBuscarPosicion = 0
        Me.txthisdiagnosticomedico_2.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_2.CbEsRequerido = False
        Me.txthisdiagnosticomedico_2.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_2.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_2.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_2.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_2.Location = New System.Drawing.Point(84, 43)
        Me.txthisdiagnosticomedico_2.Name = "txthisdiagnosticomedico_2"
        Me.txthisdiagnosticomedico_2.ReadOnly = True
        Me.txthisdiagnosticomedico_2.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_2.TabIndex = 5
        Me.txthisdiagnosticomedico_2.Tag = "2"
        '
        'cmbhisdiagnosticomedico_3
        '
        Me.cmbhisdiagnosticomedico_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbhisdiagnosticomedico_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbhisdiagnosticomedico_3.BackColor = System.Drawing.Color.White
        Me.cmbhisdiagnosticomedico_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhisdiagnosticomedico_3.CbBuscarEntidad = "tipdiagnostico"
        Me.cmbhisdiagnosticomedico_3.CbBuscarPosicion = 0
        Me.cmbhisdiagnosticomedico_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.text
        Me.cmbhisdiagnosticomedico_3.ContextMenuStrip = Me.CMCombo
        Me.cmbhisdiagnosticomedico_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhisdiagnosticomedico_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhisdiagnosticomedico_3.ForeColor = System.Drawing.Color.Black
        Me.cmbhisdiagnosticomedico_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhisdiagnosticomedico_3.FormattingEnabled = True
        Me.cmbhisdiagnosticomedico_3.Location = New System.Drawing.Point(95, 4)
        Me.cmbhisdiagnosticomedico_3.Name = "cmbhisdiagnosticomedico_3"
        Me.cmbhisdiagnosticomedico_3.Size = New System.Drawing.Size(189, 21)
        Me.cmbhisdiagnosticomedico_3.TabIndex = 0
        Me.cmbhisdiagnosticomedico_3.Tag = "3"
        '
        'txthisdiagnosticomedico_1
        '
        Me.txthisdiagnosticomedico_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_1.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_1.CbBuscarPosicion = 0
        Me.txthisdiagnosticomedico_1.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_1.CbEsRequerido = False
        Me.txthisdiagnosticomedico_1.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_1.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_1.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_1.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_1.Location = New System.Drawing.Point(79, 43)
        Me.txthisdiagnosticomedico_1.Name = "txthisdiagnosticomedico_1"
        Me.txthisdiagnosticomedico_1.ReadOnly = True
        Me.txthisdiagnosticomedico_1.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_1.TabIndex = 3
        Me.txthisdiagnosticomedico_1.Tag = "1"
        '
        'txthisdiagnosticomedico_0
        '
        Me.txthisdiagnosticomedico_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_0.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_0.CbBuscarPosicion = 0
        Me.txthisdiagnosticomedico_0.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_0.CbEsRequerido = False
        Me.txthisdiagnosticomedico_0.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisdiagnosticomedico_0.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisdiagnosticomedico_0.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_0.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_0.Location = New System.Drawing.Point(97, 43)
        Me.txthisdiagnosticomedico_0.Name = "txthisdiagnosticomedico_0"
        Me.txthisdiagnosticomedico_0.ReadOnly = True
        Me.txthisdiagnosticomedico_0.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_0.TabIndex = 2
        Me.txthisdiagnosticomedico_0.Tag = "0"
        '
        'UiTabPage26
        '
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_3)
        Me.UiTabPage26.Controls.Add(Me.LabelEx148)
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_2)
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_4)
        Me.UiTabPage26.Controls.Add(Me.LabelEx147)
        Me.UiTabPage26.Controls.Add(Me.LabelEx146)
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_5)
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_1)
        Me.UiTabPage26.Controls.Add(Me.txthisepisodioclinico_0)
        Me.UiTabPage26.Key = "hisepisodioclinico"
        Me.UiTabPage26.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage26.Name = "UiTabPage26"
        Me.UiTabPage26.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage26.TabIndex = 31
        Me.UiTabPage26.Tag = "315"
        Me.UiTabPage26.Text = "Episodios clínicos"
        '
        'txthisepisodioclinico_3
        '
        Me.txthisepisodioclinico_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_3.Checked = False
        Me.txthisepisodioclinico_3.CustomFormat = "dd/MM/yyyy"
        Me.txthisepisodioclinico_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisepisodioclinico_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txthisepisodioclinico_3.Location = New System.Drawing.Point(179, 10)
        Me.txthisepisodioclinico_3.Name = "txthisepisodioclinico_3"
        Me.txthisepisodioclinico_3.ShowCheckBox = True
        Me.txthisepisodioclinico_3.Size = New System.Drawing.Size(108, 20)
        Me.txthisepisodioclinico_3.TabIndex = 1
        Me.txthisepisodioclinico_3.Tag = "3"
        '
        'LabelEx148
        '
        Me.LabelEx148.AutoSize = True
        Me.LabelEx148.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx148.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx148.Location = New System.Drawing.Point(148, 12)
        Me.LabelEx148.Name = "LabelEx148"
        Me.LabelEx148.Size = New System.Drawing.Size(32, 13)
        Me.LabelEx148.TabIndex = 307
        Me.LabelEx148.Text = "Fin : "
        '
        'txthisepisodioclinico_2
        '
        Me.txthisepisodioclinico_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_2.CustomFormat = "dd/MM/yyyy"
        Me.txthisepisodioclinico_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisepisodioclinico_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txthisepisodioclinico_2.Location = New System.Drawing.Point(53, 10)
        Me.txthisepisodioclinico_2.Name = "txthisepisodioclinico_2"
        Me.txthisepisodioclinico_2.Size = New System.Drawing.Size(94, 20)
        Me.txthisepisodioclinico_2.TabIndex = 0
        Me.txthisepisodioclinico_2.Tag = "2"
        '
        'txthisepisodioclinico_4
        '
        Me.txthisepisodioclinico_4.BackColor = System.Drawing.Color.Transparent
        Me.txthisepisodioclinico_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_4.Location = New System.Drawing.Point(293, 9)
        Me.txthisepisodioclinico_4.Name = "txthisepisodioclinico_4"
        Me.txthisepisodioclinico_4.Size = New System.Drawing.Size(63, 23)
        Me.txthisepisodioclinico_4.TabIndex = 2
        Me.txthisepisodioclinico_4.Tag = "4"
        Me.txthisepisodioclinico_4.Text = "Crónico"
        Me.txthisepisodioclinico_4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx147
        '
        Me.LabelEx147.AutoSize = True
        Me.LabelEx147.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx147.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx147.Location = New System.Drawing.Point(10, 13)
        Me.LabelEx147.Name = "LabelEx147"
        Me.LabelEx147.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx147.TabIndex = 305
        Me.LabelEx147.Text = "Inicio : "
        '
        'LabelEx146
        '
        Me.LabelEx146.AutoSize = True
        Me.LabelEx146.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx146.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx146.Location = New System.Drawing.Point(10, 35)
        Me.LabelEx146.Name = "LabelEx146"
        Me.LabelEx146.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx146.TabIndex = 302
        Me.LabelEx146.Text = "Observaciones"
        '
        'txthisepisodioclinico_5
        '
        Me.txthisepisodioclinico_5.BackColor = System.Drawing.Color.White
        Me.txthisepisodioclinico_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisepisodioclinico_5.CbBuscarEntidad = Nothing
        Me.txthisepisodioclinico_5.CbBuscarPosicion = 0
        Me.txthisepisodioclinico_5.CbDecimals = CType(4, Byte)
        Me.txthisepisodioclinico_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisepisodioclinico_5.CbEsRequerido = False
        Me.txthisepisodioclinico_5.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisepisodioclinico_5.CbTipoTexto = CLPTextBox.TipTexto.memo
        Me.txthisepisodioclinico_5.CbUserValues = Nothing
        Me.txthisepisodioclinico_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_5.ForeColor = System.Drawing.Color.Black
        Me.txthisepisodioclinico_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisepisodioclinico_5.Location = New System.Drawing.Point(10, 48)
        Me.txthisepisodioclinico_5.Multiline = True
        Me.txthisepisodioclinico_5.Name = "txthisepisodioclinico_5"
        Me.txthisepisodioclinico_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisepisodioclinico_5.Size = New System.Drawing.Size(894, 115)
        Me.txthisepisodioclinico_5.TabIndex = 3
        Me.txthisepisodioclinico_5.Tag = "5"
        '
        'txthisepisodioclinico_1
        '
        Me.txthisepisodioclinico_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisepisodioclinico_1.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisepisodioclinico_1.CbBuscarPosicion = 3
        Me.txthisepisodioclinico_1.CbDecimals = CType(4, Byte)
        Me.txthisepisodioclinico_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisepisodioclinico_1.CbEsRequerido = False
        Me.txthisepisodioclinico_1.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisepisodioclinico_1.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisepisodioclinico_1.CbUserValues = Nothing
        Me.txthisepisodioclinico_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_1.ForeColor = System.Drawing.Color.Red
        Me.txthisepisodioclinico_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisepisodioclinico_1.Location = New System.Drawing.Point(314, 101)
        Me.txthisepisodioclinico_1.Name = "txthisepisodioclinico_1"
        Me.txthisepisodioclinico_1.ReadOnly = True
        Me.txthisepisodioclinico_1.Size = New System.Drawing.Size(46, 20)
        Me.txthisepisodioclinico_1.TabIndex = 91
        Me.txthisepisodioclinico_1.Tag = "1"
        '
        'txthisepisodioclinico_0
        '
        Me.txthisepisodioclinico_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisepisodioclinico_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisepisodioclinico_0.CbBuscarEntidad = "hisepisodioclinico"
        Me.txthisepisodioclinico_0.CbBuscarPosicion = 3
        Me.txthisepisodioclinico_0.CbDecimals = CType(4, Byte)
        Me.txthisepisodioclinico_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisepisodioclinico_0.CbEsRequerido = False
        Me.txthisepisodioclinico_0.CbFormat = CLPTextBox.tbFormats.number
        Me.txthisepisodioclinico_0.CbTipoTexto = CLPTextBox.TipTexto.text
        Me.txthisepisodioclinico_0.CbUserValues = Nothing
        Me.txthisepisodioclinico_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisepisodioclinico_0.ForeColor = System.Drawing.Color.Red
        Me.txthisepisodioclinico_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisepisodioclinico_0.Location = New System.Drawing.Point(259, 101)
        Me.txthisepisodioclinico_0.Name = "txthisepisodioclinico_0"
        Me.txthisepisodioclinico_0.ReadOnly = True
        Me.txthisepisodioclinico_0.Size = New System.Drawing.Size(46, 20)
        Me.txthisepisodioclinico_0.TabIndex = 90
        Me.txthisepisodioclinico_0.Tag = "0"
        '
        'UiTabPage30
        '
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_33)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_22)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_23)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_25)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_24)
        Me.UiTabPage30.Controls.Add(Me.LabelVisadoFin)
        Me.UiTabPage30.Controls.Add(Me.LabelEx218)
        Me.UiTabPage30.Controls.Add(Me.btnCalcularFecha)
        Me.UiTabPage30.Controls.Add(Me.LabelEx166)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_32)
        Me.UiTabPage30.Controls.Add(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_17)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_18)
        Me.UiTabPage30.Controls.Add(Me.LabelAlAcostarse)
        Me.UiTabPage30.Controls.Add(Me.cmbhistratamientofarmacologico_31)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_13)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_14)
        Me.UiTabPage30.Controls.Add(Me.LabelMerienda)
        Me.UiTabPage30.Controls.Add(Me.LabelEx222)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_30)
        Me.UiTabPage30.Controls.Add(Me.LabelEx221)
        Me.UiTabPage30.Controls.Add(Me.LabelEx220)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_29)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_28)
        Me.UiTabPage30.Controls.Add(Me.LabelEx219)
        Me.UiTabPage30.Controls.Add(Me.LabelEx167)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_4)
        Me.UiTabPage30.Controls.Add(Me.BtnBuscarMedicamento)
        Me.UiTabPage30.Controls.Add(Me.Btnhisdiagnosticomedico)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_15)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_11)
        Me.UiTabPage30.Controls.Add(Me.chkhistratamientofarmacologico_9)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_7)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_6)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_16)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_12)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_10)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_19)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_8)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_3)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_2)
        Me.UiTabPage30.Controls.Add(Me.LabelEx207)
        Me.UiTabPage30.Controls.Add(Me.LabelEx168)
        Me.UiTabPage30.Controls.Add(Me.LabelVisadoUlt)
        Me.UiTabPage30.Controls.Add(Me.LabelFechaFin)
        Me.UiTabPage30.Controls.Add(Me.LabelEx205)
        Me.UiTabPage30.Controls.Add(Me.Label3)
        Me.UiTabPage30.Controls.Add(Me.LabelEx201)
        Me.UiTabPage30.Controls.Add(Me.Label2)
        Me.UiTabPage30.Controls.Add(Me.LabelEx212)
        Me.UiTabPage30.Controls.Add(Me.Label1)
        Me.UiTabPage30.Controls.Add(Me.LabelEx165)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_5)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_26)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_21)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_20)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_1)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_0)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_27)
        Me.UiTabPage30.Controls.Add(Me.LabelVisadoIni)
        Me.UiTabPage30.Controls.Add(Me.ShapeContainer2)
        Me.UiTabPage30.Controls.Add(Me.LabelEx186)
        Me.UiTabPage30.Controls.Add(Me.txthistratamientofarmacologico_34)
        Me.UiTabPage30.Controls.Add(Me.LabelEx204)
        Me.UiTabPage30.Key = "histratamientofarmacologico"
        Me.UiTabPage30.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage30.Name = "UiTabPage30"
        Me.UiTabPage30.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage30.TabIndex = 35
        Me.UiTabPage30.Tag = "165"
        Me.UiTabPage30.Text = "Tratamiento farmacológico"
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
        Me.txthistratamientofarmacologico_33.CbFormat = CLPTextBox.tbFormats.number
        Me.txthistratamientofarmacologico_33.CbTipoTexto = CLPTextBox.TipTexto.memo
        Me.txthistratamientofarmacologico_33.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_33.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_33.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_33.Location = New System.Drawing.Point(8, 271)
        Me.txthistratamientofarmacologico_33.Multiline = True
        Me.txthistratamientofarmacologico_33.Name = "txthistratamientofarmacologico_33"
        Me.txthistratamientofarmacologico_33.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_33.Size = New System.Drawing.Size(662, 43)
        Me.txthistratamientofarmacologico_33.TabIndex = 9
        Me.txthistratamientofarmacologico_33.Tag = "33"
        '
        'chkhistratamientofarmacologico_22
        '
        Me.chkhistratamientofarmacologico_22.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_22.Location = New System.Drawing.Point(288, 8)
        Me.chkhistratamientofarmacologico_22.Name = "chkhistratamientofarmacologico_22"
        Me.chkhistratamientofarmacologico_22.Size = New System.Drawing.Size(77, 20)
        Me.chkhistratamientofarmacologico_22.TabIndex = 2
        Me.chkhistratamientofarmacologico_22.Tag = "22"
        Me.chkhistratamientofarmacologico_22.Text = "Crónico"
        Me.chkhistratamientofarmacologico_22.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_23
        '
        Me.chkhistratamientofarmacologico_23.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_23.Location = New System.Drawing.Point(375, 8)
        Me.chkhistratamientofarmacologico_23.Name = "chkhistratamientofarmacologico_23"
        Me.chkhistratamientofarmacologico_23.Size = New System.Drawing.Size(77, 20)
    End Sub

End Class
