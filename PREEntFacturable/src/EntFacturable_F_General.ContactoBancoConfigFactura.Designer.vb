Partial Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txtentdomicilio_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdomicilio_8.CbBuscarEntidad = "residente"
        Me.txtentdomicilio_8.CbBuscarPosicion = 2
        Me.txtentdomicilio_8.CbDecimals = CType(2, Byte)
        Me.txtentdomicilio_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdomicilio_8.CbEsRequerido = False
        Me.txtentdomicilio_8.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentdomicilio_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentdomicilio_8.CbUserValues = Nothing
        Me.txtentdomicilio_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdomicilio_8.ForeColor = System.Drawing.Color.Red
        Me.txtentdomicilio_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdomicilio_8.Location = New System.Drawing.Point(71, 82)
        Me.txtentdomicilio_8.Name = "txtentdomicilio_8"
        Me.txtentdomicilio_8.ReadOnly = True
        Me.txtentdomicilio_8.Size = New System.Drawing.Size(315, 20)
        Me.txtentdomicilio_8.TabIndex = 154
        Me.txtentdomicilio_8.Tag = "8"
        '
        'txtentdomicilio_3
        '
        Me.txtentdomicilio_3.BackColor = System.Drawing.Color.White
        Me.txtentdomicilio_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentdomicilio_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdomicilio_3.CbBuscarEntidad = "residente"
        Me.txtentdomicilio_3.CbBuscarPosicion = 2
        Me.txtentdomicilio_3.CbDecimals = CType(2, Byte)
        Me.txtentdomicilio_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdomicilio_3.CbEsRequerido = False
        Me.txtentdomicilio_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentdomicilio_3.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentdomicilio_3.CbUserValues = Nothing
        Me.txtentdomicilio_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdomicilio_3.ForeColor = System.Drawing.Color.Black
        Me.txtentdomicilio_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdomicilio_3.Location = New System.Drawing.Point(7, 45)
        Me.txtentdomicilio_3.Name = "txtentdomicilio_3"
        Me.txtentdomicilio_3.Size = New System.Drawing.Size(314, 20)
        Me.txtentdomicilio_3.TabIndex = 1
        Me.txtentdomicilio_3.Tag = "3"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.txtentcontacto_4)
        Me.UiTabPage3.Controls.Add(Me.LabelEx21)
        Me.UiTabPage3.Controls.Add(Me.lblcontacto)
        Me.UiTabPage3.Controls.Add(Me.LabelEx25)
        Me.UiTabPage3.Controls.Add(Me.cmbentcontacto_3)
        Me.UiTabPage3.Controls.Add(Me.txtentcontacto_2)
        Me.UiTabPage3.Controls.Add(Me.txtentcontacto_1)
        Me.UiTabPage3.Controls.Add(Me.txtentcontacto_0)
        Me.UiTabPage3.Key = "entcontacto"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage3.TabIndex = 8
        Me.UiTabPage3.Tag = "400"
        Me.UiTabPage3.Text = "Contacto"
        '
        'txtentcontacto_4
        '
        Me.txtentcontacto_4.BackColor = System.Drawing.Color.White
        Me.txtentcontacto_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcontacto_4.CbBuscarEntidad = Nothing
        Me.txtentcontacto_4.CbBuscarPosicion = 0
        Me.txtentcontacto_4.CbDecimals = CType(2, Byte)
        Me.txtentcontacto_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcontacto_4.CbEsRequerido = False
        Me.txtentcontacto_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentcontacto_4.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentcontacto_4.CbUserValues = Nothing
        Me.txtentcontacto_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcontacto_4.ForeColor = System.Drawing.Color.Black
        Me.txtentcontacto_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcontacto_4.Location = New System.Drawing.Point(4, 56)
        Me.txtentcontacto_4.Multiline = True
        Me.txtentcontacto_4.Name = "txtentcontacto_4"
        Me.txtentcontacto_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtentcontacto_4.Size = New System.Drawing.Size(591, 82)
        Me.txtentcontacto_4.TabIndex = 2
        Me.txtentcontacto_4.Tag = "4"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(4, 40)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx21.TabIndex = 3432434
        Me.LabelEx21.Text = "Observaciones"
        '
        'lblcontacto
        '
        Me.lblcontacto.AutoSize = True
        Me.lblcontacto.BackColor = System.Drawing.Color.Transparent
        Me.lblcontacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblcontacto.Location = New System.Drawing.Point(150, 2)
        Me.lblcontacto.Name = "lblcontacto"
        Me.lblcontacto.Size = New System.Drawing.Size(45, 13)
        Me.lblcontacto.TabIndex = 3432433
        Me.lblcontacto.Text = "Opcion"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(4, 2)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(85, 13)
        Me.LabelEx25.TabIndex = 3432432
        Me.LabelEx25.Text = "Tipo Contacto"
        '
        'cmbentcontacto_3
        '
        Me.cmbentcontacto_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentcontacto_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentcontacto_3.BackColor = System.Drawing.Color.White
        Me.cmbentcontacto_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentcontacto_3.CbBuscarEntidad = "tipcontacto"
        Me.cmbentcontacto_3.CbBuscarPosicion = 0
        Me.cmbentcontacto_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Minuscula
        Me.cmbentcontacto_3.ContextMenuStrip = Me.CMCombo
        Me.cmbentcontacto_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentcontacto_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentcontacto_3.ForeColor = System.Drawing.Color.Black
        Me.cmbentcontacto_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentcontacto_3.FormattingEnabled = True
        Me.cmbentcontacto_3.Location = New System.Drawing.Point(4, 17)
        Me.cmbentcontacto_3.Name = "cmbentcontacto_3"
        Me.cmbentcontacto_3.Size = New System.Drawing.Size(142, 21)
        Me.cmbentcontacto_3.TabIndex = 0
        Me.cmbentcontacto_3.Tag = "3"
        '
        'txtentcontacto_2
        '
        Me.txtentcontacto_2.BackColor = System.Drawing.Color.White
        Me.txtentcontacto_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcontacto_2.CbBuscarEntidad = "residente"
        Me.txtentcontacto_2.CbBuscarPosicion = 2
        Me.txtentcontacto_2.CbDecimals = CType(2, Byte)
        Me.txtentcontacto_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcontacto_2.CbEsRequerido = False
        Me.txtentcontacto_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentcontacto_2.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentcontacto_2.CbUserValues = Nothing
        Me.txtentcontacto_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcontacto_2.ForeColor = System.Drawing.Color.Black
        Me.txtentcontacto_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcontacto_2.Location = New System.Drawing.Point(152, 18)
        Me.txtentcontacto_2.Name = "txtentcontacto_2"
        Me.txtentcontacto_2.Size = New System.Drawing.Size(191, 20)
        Me.txtentcontacto_2.TabIndex = 1
        Me.txtentcontacto_2.Tag = "2"
        '
        'txtentcontacto_1
        '
        Me.txtentcontacto_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcontacto_1.CbBuscarEntidad = ""
        Me.txtentcontacto_1.CbBuscarPosicion = 0
        Me.txtentcontacto_1.CbDecimals = CType(2, Byte)
        Me.txtentcontacto_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcontacto_1.CbEsRequerido = False
        Me.txtentcontacto_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentcontacto_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentcontacto_1.CbUserValues = Nothing
        Me.txtentcontacto_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcontacto_1.ForeColor = System.Drawing.Color.Red
        Me.txtentcontacto_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcontacto_1.Location = New System.Drawing.Point(361, 85)
        Me.txtentcontacto_1.Name = "txtentcontacto_1"
        Me.txtentcontacto_1.ReadOnly = True
        Me.txtentcontacto_1.Size = New System.Drawing.Size(30, 20)
        Me.txtentcontacto_1.TabIndex = 3432436
        Me.txtentcontacto_1.Tag = "1"
        '
        'txtentcontacto_0
        '
        Me.txtentcontacto_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcontacto_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcontacto_0.CbBuscarEntidad = ""
        Me.txtentcontacto_0.CbBuscarPosicion = 0
        Me.txtentcontacto_0.CbDecimals = CType(2, Byte)
        Me.txtentcontacto_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcontacto_0.CbEsRequerido = False
        Me.txtentcontacto_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentcontacto_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentcontacto_0.CbUserValues = Nothing
        Me.txtentcontacto_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcontacto_0.ForeColor = System.Drawing.Color.Red
        Me.txtentcontacto_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcontacto_0.Location = New System.Drawing.Point(325, 84)
        Me.txtentcontacto_0.Name = "txtentcontacto_0"
        Me.txtentcontacto_0.ReadOnly = True
        Me.txtentcontacto_0.Size = New System.Drawing.Size(30, 20)
        Me.txtentcontacto_0.TabIndex = 3432435
        Me.txtentcontacto_0.Tag = "0"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.chkentbanco_7)
        Me.UiTabPage4.Controls.Add(Me.LabelEx22)
        Me.UiTabPage4.Controls.Add(Me.LabelEx23)
        Me.UiTabPage4.Controls.Add(Me.LabelEx24)
        Me.UiTabPage4.Controls.Add(Me.LabelEx30)
        Me.UiTabPage4.Controls.Add(Me.LabelEx29)
        Me.UiTabPage4.Controls.Add(Me.LabelEx28)
        Me.UiTabPage4.Controls.Add(Me.LabelEx31)
        Me.UiTabPage4.Controls.Add(Me.LabelEx26)
        Me.UiTabPage4.Controls.Add(Me.LabelEx27)
        Me.UiTabPage4.Controls.Add(Me.cmbentbanco_2)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_5)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_6)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_4)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_3)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_1)
        Me.UiTabPage4.Controls.Add(Me.txtentbanco_0)
        Me.UiTabPage4.Key = "entbanco"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage4.TabIndex = 9
        Me.UiTabPage4.Tag = "400"
        Me.UiTabPage4.Text = "Banco"
        '
        'chkentbanco_7
        '
        Me.chkentbanco_7.BackColor = System.Drawing.Color.Transparent
        Me.chkentbanco_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentbanco_7.Location = New System.Drawing.Point(498, 19)
        Me.chkentbanco_7.Name = "chkentbanco_7"
        Me.chkentbanco_7.Size = New System.Drawing.Size(116, 23)
        Me.chkentbanco_7.TabIndex = 332349
        Me.chkentbanco_7.Tag = "7"
        Me.chkentbanco_7.Text = "Predeterminado"
        Me.chkentbanco_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(350, 5)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(22, 13)
        Me.LabelEx22.TabIndex = 332337
        Me.LabelEx22.Text = "DC"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(200, 5)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx23.TabIndex = 332338
        Me.LabelEx23.Text = "Entidad"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(337, 26)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx24.TabIndex = 332342
        Me.LabelEx24.Text = "-"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(378, 24)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx30.TabIndex = 332341
        Me.LabelEx30.Text = "-"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(383, 24)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx29.TabIndex = 332343
        Me.LabelEx29.Text = "-"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(264, 24)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(12, 13)
        Me.LabelEx28.TabIndex = 332344
        Me.LabelEx28.Text = "-"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(389, 5)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx31.TabIndex = 332339
        Me.LabelEx31.Text = "Cuenta"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(273, 5)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(55, 13)
        Me.LabelEx26.TabIndex = 332340
        Me.LabelEx26.Text = "Sucursal"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(3, 5)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx27.TabIndex = 332345
        Me.LabelEx27.Text = "Banco"
        '
        'cmbentbanco_2
        '
        Me.cmbentbanco_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentbanco_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentbanco_2.BackColor = System.Drawing.Color.White
        Me.cmbentbanco_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentbanco_2.CbBuscarEntidad = "tipbanco"
        Me.cmbentbanco_2.CbBuscarPosicion = 0
        Me.cmbentbanco_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Minuscula
        Me.cmbentbanco_2.ContextMenuStrip = Me.CMCombo
        Me.cmbentbanco_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentbanco_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentbanco_2.ForeColor = System.Drawing.Color.Black
        Me.cmbentbanco_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentbanco_2.FormattingEnabled = True
        Me.cmbentbanco_2.Location = New System.Drawing.Point(4, 21)
        Me.cmbentbanco_2.Name = "cmbentbanco_2"
        Me.cmbentbanco_2.Size = New System.Drawing.Size(195, 21)
        Me.cmbentbanco_2.TabIndex = 0
        Me.cmbentbanco_2.Tag = "2"
        '
        'txtentbanco_5
        '
        Me.txtentbanco_5.BackColor = System.Drawing.Color.White
        Me.txtentbanco_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_5.CbBuscarEntidad = "residente"
        Me.txtentbanco_5.CbBuscarPosicion = 2
        Me.txtentbanco_5.CbDecimals = CType(2, Byte)
        Me.txtentbanco_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_5.CbEsRequerido = False
        Me.txtentbanco_5.CbFormat = CLPTextBox.tbFormats.Letras
        Me.txtentbanco_5.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentbanco_5.CbUserValues = Nothing
        Me.txtentbanco_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_5.ForeColor = System.Drawing.Color.Black
        Me.txtentbanco_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_5.Location = New System.Drawing.Point(350, 22)
        Me.txtentbanco_5.MaxLength = 2
        Me.txtentbanco_5.Name = "txtentbanco_5"
        Me.txtentbanco_5.Size = New System.Drawing.Size(26, 20)
        Me.txtentbanco_5.TabIndex = 2
        Me.txtentbanco_5.Tag = "5"
        Me.txtentbanco_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtentbanco_6
        '
        Me.txtentbanco_6.BackColor = System.Drawing.Color.White
        Me.txtentbanco_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_6.CbBuscarEntidad = "residente"
        Me.txtentbanco_6.CbBuscarPosicion = 2
        Me.txtentbanco_6.CbDecimals = CType(2, Byte)
        Me.txtentbanco_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_6.CbEsRequerido = False
        Me.txtentbanco_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentbanco_6.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentbanco_6.CbUserValues = Nothing
        Me.txtentbanco_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_6.ForeColor = System.Drawing.Color.Black
        Me.txtentbanco_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_6.Location = New System.Drawing.Point(396, 22)
        Me.txtentbanco_6.MaxLength = 10
        Me.txtentbanco_6.Name = "txtentbanco_6"
        Me.txtentbanco_6.Size = New System.Drawing.Size(96, 20)
        Me.txtentbanco_6.TabIndex = 3
        Me.txtentbanco_6.Tag = "6"
        Me.txtentbanco_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtentbanco_4
        '
        Me.txtentbanco_4.BackColor = System.Drawing.Color.White
        Me.txtentbanco_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_4.CbBuscarEntidad = "residente"
        Me.txtentbanco_4.CbBuscarPosicion = 2
        Me.txtentbanco_4.CbDecimals = CType(2, Byte)
        Me.txtentbanco_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_4.CbEsRequerido = False
        Me.txtentbanco_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentbanco_4.CbTipoTexto = CLPTextBox.TipTexto.Minuscula
        Me.txtentbanco_4.CbUserValues = Nothing
        Me.txtentbanco_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_4.ForeColor = System.Drawing.Color.Black
        Me.txtentbanco_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_4.Location = New System.Drawing.Point(276, 22)
        Me.txtentbanco_4.MaxLength = 4
        Me.txtentbanco_4.Name = "txtentbanco_4"
        Me.txtentbanco_4.Size = New System.Drawing.Size(59, 20)
        Me.txtentbanco_4.TabIndex = 1
        Me.txtentbanco_4.Tag = "4"
        Me.txtentbanco_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtentbanco_3
        '
        Me.txtentbanco_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_3.CbBuscarEntidad = ""
        Me.txtentbanco_3.CbBuscarPosicion = 0
        Me.txtentbanco_3.CbDecimals = CType(2, Byte)
        Me.txtentbanco_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_3.CbEsRequerido = False
        Me.txtentbanco_3.CbFormat = CLPTextBox.tbFormats.Letras
        Me.txtentbanco_3.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentbanco_3.CbUserValues = Nothing
        Me.txtentbanco_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_3.ForeColor = System.Drawing.Color.Red
        Me.txtentbanco_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_3.Location = New System.Drawing.Point(203, 22)
        Me.txtentbanco_3.MaxLength = 4
        Me.txtentbanco_3.Name = "txtentbanco_3"
        Me.txtentbanco_3.ReadOnly = True
        Me.txtentbanco_3.Size = New System.Drawing.Size(59, 20)
        Me.txtentbanco_3.TabIndex = 332347
        Me.txtentbanco_3.Tag = "3"
        Me.txtentbanco_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtentbanco_1
        '
        Me.txtentbanco_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_1.CbBuscarEntidad = ""
        Me.txtentbanco_1.CbBuscarPosicion = 0
        Me.txtentbanco_1.CbDecimals = CType(2, Byte)
        Me.txtentbanco_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_1.CbEsRequerido = False
        Me.txtentbanco_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentbanco_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentbanco_1.CbUserValues = Nothing
        Me.txtentbanco_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_1.ForeColor = System.Drawing.Color.Red
        Me.txtentbanco_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_1.Location = New System.Drawing.Point(62, 21)
        Me.txtentbanco_1.Name = "txtentbanco_1"
        Me.txtentbanco_1.ReadOnly = True
        Me.txtentbanco_1.Size = New System.Drawing.Size(30, 20)
        Me.txtentbanco_1.TabIndex = 332348
        Me.txtentbanco_1.Tag = "1"
        '
        'txtentbanco_0
        '
        Me.txtentbanco_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentbanco_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentbanco_0.CbBuscarEntidad = ""
        Me.txtentbanco_0.CbBuscarPosicion = 0
        Me.txtentbanco_0.CbDecimals = CType(2, Byte)
        Me.txtentbanco_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentbanco_0.CbEsRequerido = False
        Me.txtentbanco_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtentbanco_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtentbanco_0.CbUserValues = Nothing
        Me.txtentbanco_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentbanco_0.ForeColor = System.Drawing.Color.Red
        Me.txtentbanco_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentbanco_0.Location = New System.Drawing.Point(26, 21)
        Me.txtentbanco_0.Name = "txtentbanco_0"
        Me.txtentbanco_0.ReadOnly = True
        Me.txtentbanco_0.Size = New System.Drawing.Size(30, 20)
        Me.txtentbanco_0.TabIndex = 332346
        Me.txtentbanco_0.Tag = "0"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_14)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_13)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_12)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_11)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_10)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_9)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_8)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_7)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_6)
        Me.UiTabPage5.Controls.Add(Me.chkentcnffactura_5)
        Me.UiTabPage5.Controls.Add(Me.cmbentcnffactura_4)
        Me.UiTabPage5.Controls.Add(Me.LabelEx18)
        Me.UiTabPage5.Controls.Add(Me.cmbentcnffactura_3)
        Me.UiTabPage5.Controls.Add(Me.LabelEx8)
        Me.UiTabPage5.Controls.Add(Me.cmbentcnffactura_2)
        Me.UiTabPage5.Controls.Add(Me.LabelEx7)
        Me.UiTabPage5.Controls.Add(Me.txtentcnffactura_1)
        Me.UiTabPage5.Controls.Add(Me.txtentcnffactura_0)
        Me.UiTabPage5.Key = "entcnffactura"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage5.TabIndex = 10
        Me.UiTabPage5.Tag = "415"
        Me.UiTabPage5.Text = "Configuración Factura"
        '
        'chkentcnffactura_14
        '
        Me.chkentcnffactura_14.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_14.Location = New System.Drawing.Point(603, 76)
        Me.chkentcnffactura_14.Name = "chkentcnffactura_14"
        Me.chkentcnffactura_14.Size = New System.Drawing.Size(71, 23)
        Me.chkentcnffactura_14.TabIndex = 12
        Me.chkentcnffactura_14.Tag = "14"
        Me.chkentcnffactura_14.Text = "Paciente"
        Me.chkentcnffactura_14.Visible = False
        Me.chkentcnffactura_14.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_13
        '
        Me.chkentcnffactura_13.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_13.Location = New System.Drawing.Point(603, 53)
        Me.chkentcnffactura_13.Name = "chkentcnffactura_13"
        Me.chkentcnffactura_13.Size = New System.Drawing.Size(142, 23)
        Me.chkentcnffactura_13.TabIndex = 11
        Me.chkentcnffactura_13.Tag = "13"
        Me.chkentcnffactura_13.Text = "Médico Procedencia"
        Me.chkentcnffactura_13.Visible = False
        Me.chkentcnffactura_13.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_12
        '
        Me.chkentcnffactura_12.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_12.Location = New System.Drawing.Point(603, 7)
        Me.chkentcnffactura_12.Name = "chkentcnffactura_12"
        Me.chkentcnffactura_12.Size = New System.Drawing.Size(142, 23)
        Me.chkentcnffactura_12.TabIndex = 9
        Me.chkentcnffactura_12.Tag = "12"
        Me.chkentcnffactura_12.Text = "Hospital Procedencia"
        Me.chkentcnffactura_12.Visible = False
        Me.chkentcnffactura_12.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_11
        '
        Me.chkentcnffactura_11.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_11.Location = New System.Drawing.Point(455, 54)
        Me.chkentcnffactura_11.Name = "chkentcnffactura_11"
        Me.chkentcnffactura_11.Size = New System.Drawing.Size(142, 23)
        Me.chkentcnffactura_11.TabIndex = 8
        Me.chkentcnffactura_11.Tag = "11"
        Me.chkentcnffactura_11.Text = "Tratamiento Cerrado"
        Me.chkentcnffactura_11.Visible = False
        Me.chkentcnffactura_11.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_10
        '
        Me.chkentcnffactura_10.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_10.Location = New System.Drawing.Point(603, 30)
        Me.chkentcnffactura_10.Name = "chkentcnffactura_10"
        Me.chkentcnffactura_10.Size = New System.Drawing.Size(109, 23)
        Me.chkentcnffactura_10.TabIndex = 10
        Me.chkentcnffactura_10.Tag = "10"
        Me.chkentcnffactura_10.Text = "Precio Unitario"
        Me.chkentcnffactura_10.Visible = False
        Me.chkentcnffactura_10.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_9
        '
        Me.chkentcnffactura_9.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_9.Location = New System.Drawing.Point(455, 31)
        Me.chkentcnffactura_9.Name = "chkentcnffactura_9"
        Me.chkentcnffactura_9.Size = New System.Drawing.Size(91, 23)
        Me.chkentcnffactura_9.TabIndex = 7
        Me.chkentcnffactura_9.Tag = "9"
        Me.chkentcnffactura_9.Text = "Nº Sesiones"
        Me.chkentcnffactura_9.Visible = False
        Me.chkentcnffactura_9.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_8
        '
        Me.chkentcnffactura_8.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_8.Location = New System.Drawing.Point(346, 53)
        Me.chkentcnffactura_8.Name = "chkentcnffactura_8"
        Me.chkentcnffactura_8.Size = New System.Drawing.Size(83, 23)
        Me.chkentcnffactura_8.TabIndex = 5
        Me.chkentcnffactura_8.Tag = "8"
        Me.chkentcnffactura_8.Text = "Asegurado"
        Me.chkentcnffactura_8.Visible = False
        Me.chkentcnffactura_8.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_7
        '
        Me.chkentcnffactura_7.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_7.Location = New System.Drawing.Point(455, 8)
        Me.chkentcnffactura_7.Name = "chkentcnffactura_7"
        Me.chkentcnffactura_7.Size = New System.Drawing.Size(113, 23)
        Me.chkentcnffactura_7.TabIndex = 6
        Me.chkentcnffactura_7.Tag = "7"
        Me.chkentcnffactura_7.Text = "Nº Autorización"
        Me.chkentcnffactura_7.Visible = False
        Me.chkentcnffactura_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_6
        '
        Me.chkentcnffactura_6.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_6.Location = New System.Drawing.Point(346, 30)
        Me.chkentcnffactura_6.Name = "chkentcnffactura_6"
        Me.chkentcnffactura_6.Size = New System.Drawing.Size(103, 23)
        Me.chkentcnffactura_6.TabIndex = 4
        Me.chkentcnffactura_6.Tag = "6"
        Me.chkentcnffactura_6.Text = "Nº Expediente"
        Me.chkentcnffactura_6.Visible = False
        Me.chkentcnffactura_6.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkentcnffactura_5
        '
        Me.chkentcnffactura_5.BackColor = System.Drawing.Color.Transparent
        Me.chkentcnffactura_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkentcnffactura_5.Location = New System.Drawing.Point(346, 7)
        Me.chkentcnffactura_5.Name = "chkentcnffactura_5"
        Me.chkentcnffactura_5.Size = New System.Drawing.Size(74, 23)
        Me.chkentcnffactura_5.TabIndex = 3
        Me.chkentcnffactura_5.Tag = "5"
        Me.chkentcnffactura_5.Text = "Periodo"
        Me.chkentcnffactura_5.Visible = False
        Me.chkentcnffactura_5.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbentcnffactura_4
        '
        Me.cmbentcnffactura_4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentcnffactura_4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentcnffactura_4.BackColor = System.Drawing.Color.White
        Me.cmbentcnffactura_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentcnffactura_4.CbBuscarEntidad = "tipaplicacioniva"
        Me.cmbentcnffactura_4.CbBuscarPosicion = 0
        Me.cmbentcnffactura_4.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Minuscula
        Me.cmbentcnffactura_4.ContextMenuStrip = Me.CMCombo
        Me.cmbentcnffactura_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentcnffactura_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentcnffactura_4.ForeColor = System.Drawing.Color.Black
        Me.cmbentcnffactura_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentcnffactura_4.FormattingEnabled = True
        Me.cmbentcnffactura_4.Location = New System.Drawing.Point(415, 20)
        Me.cmbentcnffactura_4.Name = "cmbentcnffactura_4"
        Me.cmbentcnffactura_4.Size = New System.Drawing.Size(191, 21)
        Me.cmbentcnffactura_4.TabIndex = 2
        Me.cmbentcnffactura_4.Tag = "4"
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(417, 4)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(107, 13)
        Me.LabelEx18.TabIndex = 3432445
        Me.LabelEx18.Text = "Aplicación del IVA"
        '
        'cmbentcnffactura_3
        '
        Me.cmbentcnffactura_3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentcnffactura_3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentcnffactura_3.BackColor = System.Drawing.Color.White
        Me.cmbentcnffactura_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentcnffactura_3.CbBuscarEntidad = "tipcodificacion"
        Me.cmbentcnffactura_3.CbBuscarPosicion = 0
        Me.cmbentcnffactura_3.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Minuscula
        Me.cmbentcnffactura_3.ContextMenuStrip = Me.CMCombo
        Me.cmbentcnffactura_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentcnffactura_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentcnffactura_3.ForeColor = System.Drawing.Color.Black
        Me.cmbentcnffactura_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentcnffactura_3.FormattingEnabled = True
    End Sub
End Class
