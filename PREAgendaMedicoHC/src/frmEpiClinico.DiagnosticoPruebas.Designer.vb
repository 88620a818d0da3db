Partial Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.LabelEx145.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx145.TabIndex = 398
        Me.LabelEx145.Text = "Observaciones"
        Me.LabelEx144.AutoSize = True
        Me.LabelEx144.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx144.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx144.Location = New System.Drawing.Point(28, 31)
        Me.LabelEx144.Name = "LabelEx144"
        Me.LabelEx144.Size = New System.Drawing.Size(82, 13)
        Me.LabelEx144.TabIndex = 397
        Me.LabelEx144.Text = "Diagnóstico : "
        Me.LabelEx139.AutoSize = True
        Me.LabelEx139.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx139.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx139.Location = New System.Drawing.Point(24, 91)
        Me.LabelEx139.Name = "LabelEx139"
        Me.LabelEx139.Size = New System.Drawing.Size(122, 13)
        Me.LabelEx139.TabIndex = 396
        Me.LabelEx139.Text = "Descripción  C.I.E. 10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelEx138.AutoSize = True
        Me.LabelEx138.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx138.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx138.Location = New System.Drawing.Point(60, 53)
        Me.LabelEx138.Name = "LabelEx138"
        Me.LabelEx138.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx138.TabIndex = 395
        Me.LabelEx138.Text = "Código C.I.E. 10"
        Me.txthisdiagnosticomedico_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_7.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_7.CbBuscarPosicion = CType(1, Short)
        Me.txthisdiagnosticomedico_7.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_7.CbEsRequerido = False
        Me.txthisdiagnosticomedico_7.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.txthisdiagnosticomedico_7.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txthisdiagnosticomedico_7.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_7.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_7.Location = New System.Drawing.Point(63, 67)
        Me.txthisdiagnosticomedico_7.Name = "txthisdiagnosticomedico_7"
        Me.txthisdiagnosticomedico_7.ReadOnly = True
        Me.txthisdiagnosticomedico_7.Size = New System.Drawing.Size(89, 20)
        Me.txthisdiagnosticomedico_7.TabIndex = 393
        Me.txthisdiagnosticomedico_7.Tag = "7"
        Me.txthisdiagnosticomedico_4.BackColor = System.Drawing.Color.White
        Me.txthisdiagnosticomedico_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_4.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_4.CbBuscarPosicion = CType(0, Short)
        Me.txthisdiagnosticomedico_4.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_4.CbEsRequerido = False
        Me.txthisdiagnosticomedico_4.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.txthisdiagnosticomedico_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txthisdiagnosticomedico_4.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_4.ForeColor = System.Drawing.Color.Black
        Me.txthisdiagnosticomedico_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_4.Location = New System.Drawing.Point(28, 169)
        Me.txthisdiagnosticomedico_4.Multiline = True
        Me.txthisdiagnosticomedico_4.Name = "txthisdiagnosticomedico_4"
        Me.txthisdiagnosticomedico_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdiagnosticomedico_4.Size = New System.Drawing.Size(730, 82)
        Me.txthisdiagnosticomedico_4.TabIndex = 390
        Me.txthisdiagnosticomedico_4.Tag = "4"
        Me.txthisdiagnosticomedico_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_2.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_2.CbBuscarPosicion = CType(0, Short)
        Me.txthisdiagnosticomedico_2.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_2.CbEsRequerido = False
        Me.txthisdiagnosticomedico_2.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.txthisdiagnosticomedico_2.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txthisdiagnosticomedico_2.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_2.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_2.Location = New System.Drawing.Point(102, 67)
        Me.txthisdiagnosticomedico_2.Name = "txthisdiagnosticomedico_2"
        Me.txthisdiagnosticomedico_2.ReadOnly = True
        Me.txthisdiagnosticomedico_2.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_2.TabIndex = 392
        Me.txthisdiagnosticomedico_2.Tag = "2"
        Me.cmbhisdiagnosticomedico_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbhisdiagnosticomedico_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbhisdiagnosticomedico_3.BackColor = System.Drawing.Color.White
        Me.cmbhisdiagnosticomedico_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhisdiagnosticomedico_3.CbBuscarEntidad = "tipdiagnostico"
        Me.cmbhisdiagnosticomedico_3.CbBuscarPosicion = CType(0, Short)
        Me.cmbhisdiagnosticomedico_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.cmbhisdiagnosticomedico_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhisdiagnosticomedico_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhisdiagnosticomedico_3.ForeColor = System.Drawing.Color.Black
        Me.cmbhisdiagnosticomedico_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhisdiagnosticomedico_3.FormattingEnabled = True
        Me.cmbhisdiagnosticomedico_3.Location = New System.Drawing.Point(113, 28)
        Me.cmbhisdiagnosticomedico_3.Name = "cmbhisdiagnosticomedico_3"
        Me.cmbhisdiagnosticomedico_3.Size = New System.Drawing.Size(189, 21)
        Me.cmbhisdiagnosticomedico_3.TabIndex = 387
        Me.cmbhisdiagnosticomedico_3.Tag = "3"
        Me.txthisdiagnosticomedico_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_1.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_1.CbBuscarPosicion = CType(0, Short)
        Me.txthisdiagnosticomedico_1.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_1.CbEsRequerido = False
        Me.txthisdiagnosticomedico_1.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.txthisdiagnosticomedico_1.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txthisdiagnosticomedico_1.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_1.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_1.Location = New System.Drawing.Point(97, 67)
        Me.txthisdiagnosticomedico_1.Name = "txthisdiagnosticomedico_1"
        Me.txthisdiagnosticomedico_1.ReadOnly = True
        Me.txthisdiagnosticomedico_1.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_1.TabIndex = 391
        Me.txthisdiagnosticomedico_1.Tag = "1"
        Me.txthisdiagnosticomedico_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_0.CbBuscarEntidad = Nothing
        Me.txthisdiagnosticomedico_0.CbBuscarPosicion = CType(0, Short)
        Me.txthisdiagnosticomedico_0.CbDecimals = CType(2, Byte)
        Me.txthisdiagnosticomedico_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_0.CbEsRequerido = False
        Me.txthisdiagnosticomedico_0.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.txthisdiagnosticomedico_0.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.txthisdiagnosticomedico_0.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_0.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_0.Location = New System.Drawing.Point(115, 67)
        Me.txthisdiagnosticomedico_0.Name = "txthisdiagnosticomedico_0"
        Me.txthisdiagnosticomedico_0.ReadOnly = True
        Me.txthisdiagnosticomedico_0.Size = New System.Drawing.Size(28, 20)
        Me.txthisdiagnosticomedico_0.TabIndex = 389
        Me.txthisdiagnosticomedico_0.Tag = "0"
        Me.UiTabPage3.Controls.Add(Me.LabelEx37)
        Me.UiTabPage3.Controls.Add(Me.TextBoxEx10)
        Me.UiTabPage3.Controls.Add(Me.LabelEx38)
        Me.UiTabPage3.Controls.Add(Me.TextBoxEx11)
        Me.UiTabPage3.Controls.Add(Me.LabelEx39)
        Me.UiTabPage3.Controls.Add(Me.ComboBoxEx1)
        Me.UiTabPage3.Controls.Add(Me.DateTimePickerEx2)
        Me.UiTabPage3.Controls.Add(Me.LabelEx40)
        Me.UiTabPage3.Controls.Add(Me.LabelEx41)
        Me.UiTabPage3.Controls.Add(Me.ComboBoxEx2)
        Me.UiTabPage3.Controls.Add(Me.TextBoxEx12)
        Me.UiTabPage3.Controls.Add(Me.TextBoxEx13)
        Me.UiTabPage3.Controls.Add(Me.TextBoxEx14)
        Me.UiTabPage3.Key = "HCEpiPrueba"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(1252, 653)
        Me.UiTabPage3.TabIndex = 7
        Me.UiTabPage3.TabVisible = False
        Me.UiTabPage3.Text = "Pruebas"
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(17, 179)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx37.TabIndex = 399
        Me.LabelEx37.Text = "Resultado"
        Me.TextBoxEx10.BackColor = System.Drawing.Color.White
        Me.TextBoxEx10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx10.CbBuscarEntidad = Nothing
        Me.TextBoxEx10.CbBuscarPosicion = CType(0, Short)
        Me.TextBoxEx10.CbDecimals = CType(2, Byte)
        Me.TextBoxEx10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx10.CbEsRequerido = False
        Me.TextBoxEx10.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.TextBoxEx10.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.TextBoxEx10.CbUserValues = Nothing
        Me.TextBoxEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx10.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx10.Location = New System.Drawing.Point(20, 195)
        Me.TextBoxEx10.Multiline = True
        Me.TextBoxEx10.Name = "TextBoxEx10"
        Me.TextBoxEx10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxEx10.Size = New System.Drawing.Size(724, 80)
        Me.TextBoxEx10.TabIndex = 398
        Me.TextBoxEx10.Tag = "6"
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(15, 77)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx38.TabIndex = 397
        Me.LabelEx38.Text = "Observaciones"
        Me.TextBoxEx11.BackColor = System.Drawing.Color.White
        Me.TextBoxEx11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx11.CbBuscarEntidad = Nothing
        Me.TextBoxEx11.CbBuscarPosicion = CType(0, Short)
        Me.TextBoxEx11.CbDecimals = CType(2, Byte)
        Me.TextBoxEx11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx11.CbEsRequerido = False
        Me.TextBoxEx11.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.TextBoxEx11.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.TextBoxEx11.CbUserValues = Nothing
        Me.TextBoxEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx11.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx11.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx11.Location = New System.Drawing.Point(19, 96)
        Me.TextBoxEx11.Multiline = True
        Me.TextBoxEx11.Name = "TextBoxEx11"
        Me.TextBoxEx11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxEx11.Size = New System.Drawing.Size(724, 80)
        Me.TextBoxEx11.TabIndex = 396
        Me.TextBoxEx11.Tag = "5"
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(404, 23)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(97, 13)
        Me.LabelEx39.TabIndex = 395
        Me.LabelEx39.Text = "Historial Prueba"
        Me.ComboBoxEx1.BackColor = System.Drawing.Color.White
        Me.ComboBoxEx1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ComboBoxEx1.CbBuscarEntidad = "tiphisprueba"
        Me.ComboBoxEx1.CbBuscarPosicion = CType(0, Short)
        Me.ComboBoxEx1.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.ComboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxEx1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxEx1.ForeColorDisabled = System.Drawing.Color.Red
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(401, 39)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(234, 21)
        Me.ComboBoxEx1.TabIndex = 394
        Me.ComboBoxEx1.Tag = "3"
        Me.DateTimePickerEx2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.DateTimePickerEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DateTimePickerEx2.ForeColorDisabled = System.Drawing.Color.Red
        Me.DateTimePickerEx2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerEx2.Location = New System.Drawing.Point(20, 40)
        Me.DateTimePickerEx2.Name = "DateTimePickerEx2"
        Me.DateTimePickerEx2.Size = New System.Drawing.Size(94, 20)
        Me.DateTimePickerEx2.TabIndex = 392
        Me.DateTimePickerEx2.Tag = "4"
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(23, 25)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx40.TabIndex = 393
        Me.LabelEx40.Text = "Fecha  : "
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(129, 23)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(119, 13)
        Me.LabelEx41.TabIndex = 391
        Me.LabelEx41.Text = "Especialidad Médica"
        Me.ComboBoxEx2.BackColor = System.Drawing.Color.White
        Me.ComboBoxEx2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ComboBoxEx2.CbBuscarEntidad = "tipespmed"
        Me.ComboBoxEx2.CbBuscarPosicion = CType(0, Short)
        Me.ComboBoxEx2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.ComboBoxEx2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxEx2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxEx2.ForeColorDisabled = System.Drawing.Color.Red
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.Location = New System.Drawing.Point(132, 39)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(234, 21)
        Me.ComboBoxEx2.TabIndex = 390
        Me.ComboBoxEx2.Tag = "2"
        Me.TextBoxEx12.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx12.CbBuscarEntidad = Nothing
        Me.TextBoxEx12.CbBuscarPosicion = CType(0, Short)
        Me.TextBoxEx12.CbDecimals = CType(2, Byte)
        Me.TextBoxEx12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx12.CbEsRequerido = False
        Me.TextBoxEx12.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.TextBoxEx12.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.TextBoxEx12.CbUserValues = Nothing
        Me.TextBoxEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx12.ForeColor = System.Drawing.Color.Red
        Me.TextBoxEx12.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx12.Location = New System.Drawing.Point(684, 111)
        Me.TextBoxEx12.Name = "TextBoxEx12"
        Me.TextBoxEx12.ReadOnly = True
        Me.TextBoxEx12.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxEx12.TabIndex = 388
        Me.TextBoxEx12.Tag = "7"
        Me.TextBoxEx13.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx13.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx13.CbBuscarEntidad = Nothing
        Me.TextBoxEx13.CbBuscarPosicion = CType(0, Short)
        Me.TextBoxEx13.CbDecimals = CType(2, Byte)
        Me.TextBoxEx13.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx13.CbEsRequerido = False
        Me.TextBoxEx13.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.TextBoxEx13.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.TextBoxEx13.CbUserValues = Nothing
        Me.TextBoxEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx13.ForeColor = System.Drawing.Color.Red
        Me.TextBoxEx13.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx13.Location = New System.Drawing.Point(641, 111)
        Me.TextBoxEx13.Name = "TextBoxEx13"
        Me.TextBoxEx13.ReadOnly = True
        Me.TextBoxEx13.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxEx13.TabIndex = 389
        Me.TextBoxEx13.Tag = "1"
        Me.TextBoxEx14.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx14.CbBuscarEntidad = Nothing
        Me.TextBoxEx14.CbBuscarPosicion = CType(0, Short)
        Me.TextBoxEx14.CbDecimals = CType(2, Byte)
        Me.TextBoxEx14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx14.CbEsRequerido = False
        Me.TextBoxEx14.CbFormat = CLPTextBox.tbFormats.tbNinguno
        Me.TextBoxEx14.CbTipoTexto = CLPTextBox.TipTexto.Numerico
        Me.TextBoxEx14.CbUserValues = Nothing
        Me.TextBoxEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx14.ForeColor = System.Drawing.Color.Red
        Me.TextBoxEx14.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx14.Location = New System.Drawing.Point(598, 111)
        Me.TextBoxEx14.Name = "TextBoxEx14"
        Me.TextBoxEx14.ReadOnly = True
        Me.TextBoxEx14.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxEx14.TabIndex = 387
        Me.TextBoxEx14.Tag = "0"
        Me.UiTabPage4.Key = "HCEpiAccidente"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(1252, 653)
        Me.UiTabPage4.TabIndex = 8
        Me.UiTabPage4.TabVisible = False
        Me.UiTabPage4.Text = "Accidente, Seg Generales"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1514, 887)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.KryptonPanelToolBarFicha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEpiClinico"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GCHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.JTab.PerformLayout()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HCEpiEvolucion.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HCEpiDiagnostico.ResumeLayout(False)
        Me.HCEpiDiagnostico.PerformLayout()
        CType(Me.BtnBuscarDiagCie10_medico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
