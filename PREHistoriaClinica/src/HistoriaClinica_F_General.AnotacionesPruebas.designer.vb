Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    'Requerido por el Diseñador de Windows Forms
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'LabelEx447
        '
        Me.LabelEx447.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx447.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx447.Location = New System.Drawing.Point(584, 39)
        Me.LabelEx447.Name = "LabelEx447"
        Me.LabelEx447.Size = New System.Drawing.Size(35, 13)
        Me.LabelEx447.TabIndex = 86
        Me.LabelEx447.Text = "Sexo"
        Me.LabelEx447.Visible = False
        '
        'RectangleShape13
        '
        Me.RectangleShape13.Location = New System.Drawing.Point(7, 48)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(676, 53)
        '
        'RectangleShape14
        '
        Me.RectangleShape14.Location = New System.Drawing.Point(8, 113)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(676, 54)
        '
        'LabelEx527
        '
        Me.LabelEx527.AutoSize = True
        Me.LabelEx527.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx527.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx527.Location = New System.Drawing.Point(635, 0)
        Me.LabelEx527.Name = "LabelEx527"
        Me.LabelEx527.Size = New System.Drawing.Size(67, 13)
        Me.LabelEx527.TabIndex = 86
        Me.LabelEx527.Text = "Nº Historia"
        Me.LabelEx527.Visible = False
        '
        'Text_5
        '
        Me.Text_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Text_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text_5.CbBuscarEntidad = Nothing
        Me.Text_5.CbBuscarPosicion = 0
        Me.Text_5.CbDecimals = CType(2, Byte)
        Me.Text_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Text_5.CbEsRequerido = False
        Me.Text_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.Text_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.Text_5.CbUserValues = Nothing
        Me.Text_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text_5.ForeColor = System.Drawing.Color.Red
        Me.Text_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.Text_5.Location = New System.Drawing.Point(638, 16)
        Me.Text_5.Name = "Text_5"
        Me.Text_5.ReadOnly = True
        Me.Text_5.Size = New System.Drawing.Size(101, 20)
        Me.Text_5.TabIndex = 87
        Me.Text_5.Tag = "5"
        Me.Text_5.Visible = False
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.LabelEx3)
        Me.UiTabPage1.Controls.Add(Me.txthisanotacionesinternas_3)
        Me.UiTabPage1.Controls.Add(Me.txthisanotacionesinternas_2)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.txthisanotacionesinternas_1)
        Me.UiTabPage1.Controls.Add(Me.txthisanotacionesinternas_0)
        Me.UiTabPage1.Key = "hisanotacionesinternas"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage1.TabIndex = 117
        Me.UiTabPage1.Tag = "306"
        Me.UiTabPage1.Text = "Anotaciones internas"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(11, 54)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx3.TabIndex = 368
        Me.LabelEx3.Text = "Observaciones"
        '
        'txthisanotacionesinternas_3
        '
        Me.txthisanotacionesinternas_3.BackColor = System.Drawing.Color.White
        Me.txthisanotacionesinternas_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisanotacionesinternas_3.CbBuscarEntidad = Nothing
        Me.txthisanotacionesinternas_3.CbBuscarPosicion = 0
        Me.txthisanotacionesinternas_3.CbDecimals = CType(2, Byte)
        Me.txthisanotacionesinternas_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisanotacionesinternas_3.CbEsRequerido = False
        Me.txthisanotacionesinternas_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisanotacionesinternas_3.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisanotacionesinternas_3.CbUserValues = Nothing
        Me.txthisanotacionesinternas_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisanotacionesinternas_3.ForeColor = System.Drawing.Color.Black
        Me.txthisanotacionesinternas_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_3.Location = New System.Drawing.Point(14, 125)
        Me.txthisanotacionesinternas_3.Multiline = True
        Me.txthisanotacionesinternas_3.Name = "txthisanotacionesinternas_3"
        Me.txthisanotacionesinternas_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisanotacionesinternas_3.Size = New System.Drawing.Size(724, 58)
        Me.txthisanotacionesinternas_3.TabIndex = 367
        Me.txthisanotacionesinternas_3.Tag = "3"
        '
        'txthisanotacionesinternas_2
        '
        Me.txthisanotacionesinternas_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisanotacionesinternas_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthisanotacionesinternas_2.Location = New System.Drawing.Point(60, 21)
        Me.txthisanotacionesinternas_2.Name = "txthisanotacionesinternas_2"
        Me.txthisanotacionesinternas_2.Size = New System.Drawing.Size(94, 20)
        Me.txthisanotacionesinternas_2.TabIndex = 365
        Me.txthisanotacionesinternas_2.Tag = "2"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(11, 24)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx2.TabIndex = 366
        Me.LabelEx2.Text = "Fecha  : "
        '
        'txthisanotacionesinternas_1
        '
        Me.txthisanotacionesinternas_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisanotacionesinternas_1.CbBuscarEntidad = Nothing
        Me.txthisanotacionesinternas_1.CbBuscarPosicion = 0
        Me.txthisanotacionesinternas_1.CbDecimals = CType(2, Byte)
        Me.txthisanotacionesinternas_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisanotacionesinternas_1.CbEsRequerido = False
        Me.txthisanotacionesinternas_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisanotacionesinternas_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisanotacionesinternas_1.CbUserValues = Nothing
        Me.txthisanotacionesinternas_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisanotacionesinternas_1.ForeColor = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_1.Location = New System.Drawing.Point(209, 71)
        Me.txthisanotacionesinternas_1.Name = "txthisanotacionesinternas_1"
        Me.txthisanotacionesinternas_1.ReadOnly = True
        Me.txthisanotacionesinternas_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisanotacionesinternas_1.TabIndex = 370
        Me.txthisanotacionesinternas_1.Tag = "1"
        '
        'txthisanotacionesinternas_0
        '
        Me.txthisanotacionesinternas_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisanotacionesinternas_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisanotacionesinternas_0.CbBuscarEntidad = Nothing
        Me.txthisanotacionesinternas_0.CbBuscarPosicion = 0
        Me.txthisanotacionesinternas_0.CbDecimals = CType(2, Byte)
        Me.txthisanotacionesinternas_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisanotacionesinternas_0.CbEsRequerido = False
        Me.txthisanotacionesinternas_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisanotacionesinternas_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisanotacionesinternas_0.CbUserValues = Nothing
        Me.txthisanotacionesinternas_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisanotacionesinternas_0.ForeColor = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisanotacionesinternas_0.Location = New System.Drawing.Point(166, 71)
        Me.txthisanotacionesinternas_0.Name = "txthisanotacionesinternas_0"
        Me.txthisanotacionesinternas_0.ReadOnly = True
        Me.txthisanotacionesinternas_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisanotacionesinternas_0.TabIndex = 369
        Me.txthisanotacionesinternas_0.Tag = "0"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.LabelEx5)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_3)
        Me.UiTabPage2.Controls.Add(Me.LabelEx14)
        Me.UiTabPage2.Controls.Add(Me.LabelEx13)
        Me.UiTabPage2.Controls.Add(Me.LabelEx12)
        Me.UiTabPage2.Controls.Add(Me.LabelEx4)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_6)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_5)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_4)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_2)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_1)
        Me.UiTabPage2.Controls.Add(Me.txthisantecedentesginecologicos_0)
        Me.UiTabPage2.Key = "hisantecedentesginecologicos"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage2.TabIndex = 118
        Me.UiTabPage2.Tag = "307"
        Me.UiTabPage2.Text = "Antecedentes Ginecologicos"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(11, 123)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx5.TabIndex = 376
        Me.LabelEx5.Text = "Observaciones"
        '
        'txthisantecedentesginecologicos_3
        '
        Me.txthisantecedentesginecologicos_3.BackColor = System.Drawing.Color.White
        Me.txthisantecedentesginecologicos_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_3.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_3.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_3.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_3.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_3.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisantecedentesginecologicos_3.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_3.ForeColor = System.Drawing.Color.Black
        Me.txthisantecedentesginecologicos_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_3.Location = New System.Drawing.Point(14, 139)
        Me.txthisantecedentesginecologicos_3.Multiline = True
        Me.txthisantecedentesginecologicos_3.Name = "txthisantecedentesginecologicos_3"
        Me.txthisantecedentesginecologicos_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisantecedentesginecologicos_3.Size = New System.Drawing.Size(724, 80)
        Me.txthisantecedentesginecologicos_3.TabIndex = 375
        Me.txthisantecedentesginecologicos_3.Tag = "3"
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(591, 13)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(24, 13)
        Me.LabelEx14.TabIndex = 374
        Me.LabelEx14.Text = "TM"
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(373, 13)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(29, 13)
        Me.LabelEx13.TabIndex = 374
        Me.LabelEx13.Text = "FUR"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(175, 13)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(30, 13)
        Me.LabelEx12.TabIndex = 374
        Me.LabelEx12.Text = "GAV"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(10, 21)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(86, 13)
        Me.LabelEx4.TabIndex = 374
        Me.LabelEx4.Text = "Antecedentes"
        '
        'txthisantecedentesginecologicos_6
        '
        Me.txthisantecedentesginecologicos_6.BackColor = System.Drawing.Color.White
        Me.txthisantecedentesginecologicos_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_6.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_6.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_6.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_6.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_6.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisantecedentesginecologicos_6.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_6.ForeColor = System.Drawing.Color.Black
        Me.txthisantecedentesginecologicos_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_6.Location = New System.Drawing.Point(621, 11)
        Me.txthisantecedentesginecologicos_6.Name = "txthisantecedentesginecologicos_6"
        Me.txthisantecedentesginecologicos_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisantecedentesginecologicos_6.Size = New System.Drawing.Size(116, 20)
        Me.txthisantecedentesginecologicos_6.TabIndex = 373
        Me.txthisantecedentesginecologicos_6.Tag = "6"
        '
        'txthisantecedentesginecologicos_5
        '
        Me.txthisantecedentesginecologicos_5.BackColor = System.Drawing.Color.White
        Me.txthisantecedentesginecologicos_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_5.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_5.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_5.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_5.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_5.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisantecedentesginecologicos_5.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_5.ForeColor = System.Drawing.Color.Black
        Me.txthisantecedentesginecologicos_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_5.Location = New System.Drawing.Point(408, 11)
        Me.txthisantecedentesginecologicos_5.Name = "txthisantecedentesginecologicos_5"
        Me.txthisantecedentesginecologicos_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisantecedentesginecologicos_5.Size = New System.Drawing.Size(116, 20)
        Me.txthisantecedentesginecologicos_5.TabIndex = 373
        Me.txthisantecedentesginecologicos_5.Tag = "5"
        '
        'txthisantecedentesginecologicos_4
        '
        Me.txthisantecedentesginecologicos_4.BackColor = System.Drawing.Color.White
        Me.txthisantecedentesginecologicos_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_4.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_4.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_4.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_4.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_4.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisantecedentesginecologicos_4.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_4.ForeColor = System.Drawing.Color.Black
        Me.txthisantecedentesginecologicos_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_4.Location = New System.Drawing.Point(206, 11)
        Me.txthisantecedentesginecologicos_4.Name = "txthisantecedentesginecologicos_4"
        Me.txthisantecedentesginecologicos_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisantecedentesginecologicos_4.Size = New System.Drawing.Size(116, 20)
        Me.txthisantecedentesginecologicos_4.TabIndex = 373
        Me.txthisantecedentesginecologicos_4.Tag = "4"
        '
        'txthisantecedentesginecologicos_2
        '
        Me.txthisantecedentesginecologicos_2.BackColor = System.Drawing.Color.White
        Me.txthisantecedentesginecologicos_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_2.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_2.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_2.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_2.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_2.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthisantecedentesginecologicos_2.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_2.ForeColor = System.Drawing.Color.Black
        Me.txthisantecedentesginecologicos_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_2.Location = New System.Drawing.Point(13, 40)
        Me.txthisantecedentesginecologicos_2.Multiline = True
        Me.txthisantecedentesginecologicos_2.Name = "txthisantecedentesginecologicos_2"
        Me.txthisantecedentesginecologicos_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisantecedentesginecologicos_2.Size = New System.Drawing.Size(724, 80)
        Me.txthisantecedentesginecologicos_2.TabIndex = 373
        Me.txthisantecedentesginecologicos_2.Tag = "2"
        '
        'txthisantecedentesginecologicos_1
        '
        Me.txthisantecedentesginecologicos_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_1.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_1.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_1.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_1.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisantecedentesginecologicos_1.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_1.ForeColor = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_1.Location = New System.Drawing.Point(671, 40)
        Me.txthisantecedentesginecologicos_1.Name = "txthisantecedentesginecologicos_1"
        Me.txthisantecedentesginecologicos_1.ReadOnly = True
        Me.txthisantecedentesginecologicos_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisantecedentesginecologicos_1.TabIndex = 372
        Me.txthisantecedentesginecologicos_1.Tag = "1"
        '
        'txthisantecedentesginecologicos_0
        '
        Me.txthisantecedentesginecologicos_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisantecedentesginecologicos_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisantecedentesginecologicos_0.CbBuscarEntidad = Nothing
        Me.txthisantecedentesginecologicos_0.CbBuscarPosicion = 0
        Me.txthisantecedentesginecologicos_0.CbDecimals = CType(2, Byte)
        Me.txthisantecedentesginecologicos_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisantecedentesginecologicos_0.CbEsRequerido = False
        Me.txthisantecedentesginecologicos_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisantecedentesginecologicos_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisantecedentesginecologicos_0.CbUserValues = Nothing
        Me.txthisantecedentesginecologicos_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisantecedentesginecologicos_0.ForeColor = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisantecedentesginecologicos_0.Location = New System.Drawing.Point(628, 40)
        Me.txthisantecedentesginecologicos_0.Name = "txthisantecedentesginecologicos_0"
        Me.txthisantecedentesginecologicos_0.ReadOnly = True
        Me.txthisantecedentesginecologicos_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisantecedentesginecologicos_0.TabIndex = 371
        Me.txthisantecedentesginecologicos_0.Tag = "0"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.LabelEx11)
        Me.UiTabPage3.Controls.Add(Me.BtnBuscarEpisodioClinico_prueba)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_8)
        Me.UiTabPage3.Controls.Add(Me.LabelEx9)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_6)
        Me.UiTabPage3.Controls.Add(Me.LabelEx10)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_5)
        Me.UiTabPage3.Controls.Add(Me.LabelEx8)
        Me.UiTabPage3.Controls.Add(Me.cmbhispruebassolicitadas_3)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_4)
        Me.UiTabPage3.Controls.Add(Me.LabelEx7)
        Me.UiTabPage3.Controls.Add(Me.LabelEx6)
        Me.UiTabPage3.Controls.Add(Me.cmbhispruebassolicitadas_2)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_7)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_1)
        Me.UiTabPage3.Controls.Add(Me.txthispruebassolicitadas_0)
        Me.UiTabPage3.Key = "hispruebassolicitadas"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage3.TabIndex = 119
        Me.UiTabPage3.Tag = "308"
        Me.UiTabPage3.Text = "Pruebas Solicitadas"
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(40, 2)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx11.TabIndex = 348
        Me.LabelEx11.Text = "Episodio Clínico"
        '
        'txthispruebassolicitadas_8
        '
        Me.txthispruebassolicitadas_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_8.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthispruebassolicitadas_8.CbBuscarPosicion = 5
        Me.txthispruebassolicitadas_8.CbDecimals = CType(4, Byte)
        Me.txthispruebassolicitadas_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_8.CbEsRequerido = False
        Me.txthispruebassolicitadas_8.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthispruebassolicitadas_8.CbUserValues = Nothing
        Me.txthispruebassolicitadas_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_8.ForeColor = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_8.Location = New System.Drawing.Point(43, 18)
        Me.txthispruebassolicitadas_8.Multiline = True
        Me.txthispruebassolicitadas_8.Name = "txthispruebassolicitadas_8"
        Me.txthispruebassolicitadas_8.ReadOnly = True
        Me.txthispruebassolicitadas_8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthispruebassolicitadas_8.Size = New System.Drawing.Size(696, 43)
        Me.txthispruebassolicitadas_8.TabIndex = 388
        Me.txthispruebassolicitadas_8.Tag = "8"
        Me.txthispruebassolicitadas_8.Text = vbCrLf
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(12, 210)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx9.TabIndex = 386
        Me.LabelEx9.Text = "Resultado"
        '
        'txthispruebassolicitadas_6
        '
        Me.txthispruebassolicitadas_6.BackColor = System.Drawing.Color.White
        Me.txthispruebassolicitadas_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_6.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_6.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_6.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_6.CbEsRequerido = False
        Me.txthispruebassolicitadas_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_6.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthispruebassolicitadas_6.CbUserValues = Nothing
        Me.txthispruebassolicitadas_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_6.ForeColor = System.Drawing.Color.Black
        Me.txthispruebassolicitadas_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_6.Location = New System.Drawing.Point(15, 226)
        Me.txthispruebassolicitadas_6.Multiline = True
        Me.txthispruebassolicitadas_6.Name = "txthispruebassolicitadas_6"
        Me.txthispruebassolicitadas_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthispruebassolicitadas_6.Size = New System.Drawing.Size(724, 80)
        Me.txthispruebassolicitadas_6.TabIndex = 385
        Me.txthispruebassolicitadas_6.Tag = "6"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(11, 108)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx10.TabIndex = 384
        Me.LabelEx10.Text = "Observaciones"
        '
        'txthispruebassolicitadas_5
        '
        Me.txthispruebassolicitadas_5.BackColor = System.Drawing.Color.White
        Me.txthispruebassolicitadas_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_5.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_5.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_5.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_5.CbEsRequerido = False
        Me.txthispruebassolicitadas_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_5.CbTipoTexto = CLPTextBox.TipTexto.AreaNormal
        Me.txthispruebassolicitadas_5.CbUserValues = Nothing
        Me.txthispruebassolicitadas_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_5.ForeColor = System.Drawing.Color.Black
        Me.txthispruebassolicitadas_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_5.Location = New System.Drawing.Point(15, 127)
        Me.txthispruebassolicitadas_5.Multiline = True
        Me.txthispruebassolicitadas_5.Name = "txthispruebassolicitadas_5"
        Me.txthispruebassolicitadas_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthispruebassolicitadas_5.Size = New System.Drawing.Size(724, 80)
        Me.txthispruebassolicitadas_5.TabIndex = 383
        Me.txthispruebassolicitadas_5.Tag = "5"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(508, 67)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(97, 13)
        Me.LabelEx8.TabIndex = 382
        Me.LabelEx8.Text = "Historial Prueba"
        '
        'cmbhispruebassolicitadas_3
        '
        Me.cmbhispruebassolicitadas_3.BackColor = System.Drawing.Color.White
        Me.cmbhispruebassolicitadas_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhispruebassolicitadas_3.CbBuscarEntidad = "tiphisprueba"
        Me.cmbhispruebassolicitadas_3.CbBuscarPosicion = 0
        Me.cmbhispruebassolicitadas_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Entero
        Me.cmbhispruebassolicitadas_3.ContextMenuStrip = Me.CMCombo
        Me.cmbhispruebassolicitadas_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhispruebassolicitadas_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhispruebassolicitadas_3.ForeColor = System.Drawing.Color.Black
        Me.cmbhispruebassolicitadas_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhispruebassolicitadas_3.FormattingEnabled = True
        Me.cmbhispruebassolicitadas_3.Location = New System.Drawing.Point(505, 83)
        Me.cmbhispruebassolicitadas_3.Name = "cmbhispruebassolicitadas_3"
        Me.cmbhispruebassolicitadas_3.Size = New System.Drawing.Size(234, 21)
        Me.cmbhispruebassolicitadas_3.TabIndex = 381
        Me.cmbhispruebassolicitadas_3.Tag = "3"
        '
        'txthispruebassolicitadas_4
        '
        Me.txthispruebassolicitadas_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthispruebassolicitadas_4.Location = New System.Drawing.Point(46, 82)
        Me.txthispruebassolicitadas_4.Name = "txthispruebassolicitadas_4"
        Me.txthispruebassolicitadas_4.Size = New System.Drawing.Size(94, 20)
        Me.txthispruebassolicitadas_4.TabIndex = 379
        Me.txthispruebassolicitadas_4.Tag = "4"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(49, 67)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx7.TabIndex = 380
        Me.LabelEx7.Text = "Fecha  : "
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(233, 67)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(119, 13)
        Me.LabelEx6.TabIndex = 378
        Me.LabelEx6.Text = "Especialidad Médica"
        '
        'cmbhispruebassolicitadas_2
        '
        Me.cmbhispruebassolicitadas_2.BackColor = System.Drawing.Color.White
        Me.cmbhispruebassolicitadas_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhispruebassolicitadas_2.CbBuscarEntidad = "tipespmed"
        Me.cmbhispruebassolicitadas_2.CbBuscarPosicion = 0
        Me.cmbhispruebassolicitadas_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Entero
        Me.cmbhispruebassolicitadas_2.ContextMenuStrip = Me.CMCombo
        Me.cmbhispruebassolicitadas_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhispruebassolicitadas_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhispruebassolicitadas_2.ForeColor = System.Drawing.Color.Black
        Me.cmbhispruebassolicitadas_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhispruebassolicitadas_2.FormattingEnabled = True
        Me.cmbhispruebassolicitadas_2.Location = New System.Drawing.Point(236, 83)
        Me.cmbhispruebassolicitadas_2.Name = "cmbhispruebassolicitadas_2"
        Me.cmbhispruebassolicitadas_2.Size = New System.Drawing.Size(234, 21)
        Me.cmbhispruebassolicitadas_2.TabIndex = 377
        Me.cmbhispruebassolicitadas_2.Tag = "2"
        '
        'txthispruebassolicitadas_7
        '
        Me.txthispruebassolicitadas_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_7.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_7.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_7.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_7.CbEsRequerido = False
        Me.txthispruebassolicitadas_7.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_7.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthispruebassolicitadas_7.CbUserValues = Nothing
        Me.txthispruebassolicitadas_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_7.ForeColor = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_7.Location = New System.Drawing.Point(701, 128)
        Me.txthispruebassolicitadas_7.Name = "txthispruebassolicitadas_7"
        Me.txthispruebassolicitadas_7.ReadOnly = True
        Me.txthispruebassolicitadas_7.Size = New System.Drawing.Size(37, 20)
        Me.txthispruebassolicitadas_7.TabIndex = 374
        Me.txthispruebassolicitadas_7.Tag = "7"
        '
        'txthispruebassolicitadas_1
        '
        Me.txthispruebassolicitadas_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_1.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_1.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_1.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_1.CbEsRequerido = False
        Me.txthispruebassolicitadas_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthispruebassolicitadas_1.CbUserValues = Nothing
        Me.txthispruebassolicitadas_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_1.ForeColor = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_1.Location = New System.Drawing.Point(658, 128)
        Me.txthispruebassolicitadas_1.Name = "txthispruebassolicitadas_1"
        Me.txthispruebassolicitadas_1.ReadOnly = True
        Me.txthispruebassolicitadas_1.Size = New System.Drawing.Size(37, 20)
        Me.txthispruebassolicitadas_1.TabIndex = 374
        Me.txthispruebassolicitadas_1.Tag = "1"
        '
        'txthispruebassolicitadas_0
        '
        Me.txthispruebassolicitadas_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_0.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_0.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_0.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_0.CbEsRequerido = False
    End Sub

End Class
