Partial Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: la información siguiente es necesaria para Windows Form Designer
    'Se puede modificar usando Windows Form Designer.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'LabelEx40
        '
        Me.LabelEx40.TabIndex = 11
        Me.LabelEx40.Text = "Descripción CC Proveedor"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(137, 123)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(142, 13)
        Me.LabelEx29.TabIndex = 11
        Me.LabelEx29.Text = "Descripción CC Compras"
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(9, 202)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx39.TabIndex = 10
        Me.LabelEx39.Text = "CC Proveedor"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(8, 123)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx28.TabIndex = 10
        Me.LabelEx28.Text = "CC Compras"
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(138, 163)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(131, 13)
        Me.LabelEx38.TabIndex = 9
        Me.LabelEx38.Text = "Descripción CC Cliente"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(137, 84)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(131, 13)
        Me.LabelEx27.TabIndex = 9
        Me.LabelEx27.Text = "Descripción CC Ventas"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(9, 163)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(63, 13)
        Me.LabelEx37.TabIndex = 8
        Me.LabelEx37.Text = "CC Cliente"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(8, 84)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(63, 13)
        Me.LabelEx26.TabIndex = 8
        Me.LabelEx26.Text = "CC Ventas"
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(9, 46)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(160, 13)
        Me.LabelEx36.TabIndex = 7
        Me.LabelEx36.Text = "Dirección Ruta Cuaderno19"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(8, 8)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(162, 13)
        Me.LabelEx25.TabIndex = 7
        Me.LabelEx25.Text = "Dirección Ruta Contabilidad"
        '
        'txtempcontabilidad_11
        '
        Me.txtempcontabilidad_11.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_11.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_11.CbBuscarPosicion = 0
        Me.txtempcontabilidad_11.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_11.CbEsRequerido = False
        Me.txtempcontabilidad_11.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_11.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_11.CbUserValues = Nothing
        Me.txtempcontabilidad_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_11.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_11.Location = New System.Drawing.Point(141, 218)
        Me.txtempcontabilidad_11.MaxLength = 100
        Me.txtempcontabilidad_11.Name = "txtempcontabilidad_11"
        Me.txtempcontabilidad_11.Size = New System.Drawing.Size(376, 20)
        Me.txtempcontabilidad_11.TabIndex = 5
        Me.txtempcontabilidad_11.Tag = "11"
        '
        'txtempcontabilidad_6
        '
        Me.txtempcontabilidad_6.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_6.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_6.CbBuscarPosicion = 0
        Me.txtempcontabilidad_6.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_6.CbEsRequerido = False
        Me.txtempcontabilidad_6.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_6.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_6.CbUserValues = Nothing
        Me.txtempcontabilidad_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_6.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_6.Location = New System.Drawing.Point(140, 139)
        Me.txtempcontabilidad_6.MaxLength = 100
        Me.txtempcontabilidad_6.Name = "txtempcontabilidad_6"
        Me.txtempcontabilidad_6.Size = New System.Drawing.Size(376, 20)
        Me.txtempcontabilidad_6.TabIndex = 5
        Me.txtempcontabilidad_6.Tag = "6"
        '
        'txtempcontabilidad_10
        '
        Me.txtempcontabilidad_10.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_10.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_10.CbBuscarPosicion = 0
        Me.txtempcontabilidad_10.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_10.CbEsRequerido = False
        Me.txtempcontabilidad_10.CbFormat = CLPTextBox.tbFormats.Cuenta
        Me.txtempcontabilidad_10.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_10.CbUserValues = Nothing
        Me.txtempcontabilidad_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_10.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_10.Location = New System.Drawing.Point(12, 218)
        Me.txtempcontabilidad_10.MaxLength = 20
        Me.txtempcontabilidad_10.Name = "txtempcontabilidad_10"
        Me.txtempcontabilidad_10.Size = New System.Drawing.Size(117, 20)
        Me.txtempcontabilidad_10.TabIndex = 4
        Me.txtempcontabilidad_10.Tag = "10"
        Me.txtempcontabilidad_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtempcontabilidad_9
        '
        Me.txtempcontabilidad_9.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_9.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_9.CbBuscarPosicion = 0
        Me.txtempcontabilidad_9.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_9.CbEsRequerido = False
        Me.txtempcontabilidad_9.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_9.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_9.CbUserValues = Nothing
        Me.txtempcontabilidad_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_9.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_9.Location = New System.Drawing.Point(141, 179)
        Me.txtempcontabilidad_9.MaxLength = 100
        Me.txtempcontabilidad_9.Name = "txtempcontabilidad_9"
        Me.txtempcontabilidad_9.Size = New System.Drawing.Size(376, 20)
        Me.txtempcontabilidad_9.TabIndex = 3
        Me.txtempcontabilidad_9.Tag = "9"
        '
        'txtempcontabilidad_5
        '
        Me.txtempcontabilidad_5.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_5.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_5.CbBuscarPosicion = 0
        Me.txtempcontabilidad_5.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_5.CbEsRequerido = False
        Me.txtempcontabilidad_5.CbFormat = CLPTextBox.tbFormats.Cuenta
        Me.txtempcontabilidad_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_5.CbUserValues = Nothing
        Me.txtempcontabilidad_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_5.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_5.Location = New System.Drawing.Point(11, 139)
        Me.txtempcontabilidad_5.MaxLength = 20
        Me.txtempcontabilidad_5.Name = "txtempcontabilidad_5"
        Me.txtempcontabilidad_5.Size = New System.Drawing.Size(117, 20)
        Me.txtempcontabilidad_5.TabIndex = 4
        Me.txtempcontabilidad_5.Tag = "5"
        Me.txtempcontabilidad_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtempcontabilidad_8
        '
        Me.txtempcontabilidad_8.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_8.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_8.CbBuscarPosicion = 0
        Me.txtempcontabilidad_8.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_8.CbEsRequerido = False
        Me.txtempcontabilidad_8.CbFormat = CLPTextBox.tbFormats.Cuenta
        Me.txtempcontabilidad_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_8.CbUserValues = Nothing
        Me.txtempcontabilidad_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_8.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_8.Location = New System.Drawing.Point(12, 179)
        Me.txtempcontabilidad_8.MaxLength = 20
        Me.txtempcontabilidad_8.Name = "txtempcontabilidad_8"
        Me.txtempcontabilidad_8.Size = New System.Drawing.Size(117, 20)
        Me.txtempcontabilidad_8.TabIndex = 2
        Me.txtempcontabilidad_8.Tag = "8"
        Me.txtempcontabilidad_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtempcontabilidad_4
        '
        Me.txtempcontabilidad_4.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_4.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_4.CbBuscarPosicion = 0
        Me.txtempcontabilidad_4.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_4.CbEsRequerido = False
        Me.txtempcontabilidad_4.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_4.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_4.CbUserValues = Nothing
        Me.txtempcontabilidad_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_4.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_4.Location = New System.Drawing.Point(140, 100)
        Me.txtempcontabilidad_4.MaxLength = 100
        Me.txtempcontabilidad_4.Name = "txtempcontabilidad_4"
        Me.txtempcontabilidad_4.Size = New System.Drawing.Size(376, 20)
        Me.txtempcontabilidad_4.TabIndex = 3
        Me.txtempcontabilidad_4.Tag = "4"
        '
        'txtempcontabilidad_3
        '
        Me.txtempcontabilidad_3.BackColor = System.Drawing.Color.White
        Me.txtempcontabilidad_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_3.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_3.CbBuscarPosicion = 0
        Me.txtempcontabilidad_3.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_3.CbEsRequerido = False
        Me.txtempcontabilidad_3.CbFormat = CLPTextBox.tbFormats.Cuenta
        Me.txtempcontabilidad_3.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtempcontabilidad_3.CbUserValues = Nothing
        Me.txtempcontabilidad_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_3.ForeColor = System.Drawing.Color.Black
        Me.txtempcontabilidad_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_3.Location = New System.Drawing.Point(11, 100)
        Me.txtempcontabilidad_3.MaxLength = 20
        Me.txtempcontabilidad_3.Name = "txtempcontabilidad_3"
        Me.txtempcontabilidad_3.Size = New System.Drawing.Size(117, 20)
        Me.txtempcontabilidad_3.TabIndex = 2
        Me.txtempcontabilidad_3.Tag = "3"
        Me.txtempcontabilidad_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtempcontabilidad_7
        '
        Me.txtempcontabilidad_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_7.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_7.CbBuscarPosicion = 0
        Me.txtempcontabilidad_7.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_7.CbEsRequerido = False
        Me.txtempcontabilidad_7.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_7.CbTipoTexto = CLPTextBox.TipTexto.Texto_automatico
        Me.txtempcontabilidad_7.CbUserValues = Nothing
        Me.txtempcontabilidad_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_7.ForeColor = System.Drawing.Color.Red
        Me.txtempcontabilidad_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_7.Location = New System.Drawing.Point(12, 61)
        Me.txtempcontabilidad_7.MaxLength = 4000
        Me.txtempcontabilidad_7.Name = "txtempcontabilidad_7"
        Me.txtempcontabilidad_7.ReadOnly = True
        Me.txtempcontabilidad_7.Size = New System.Drawing.Size(505, 20)
        Me.txtempcontabilidad_7.TabIndex = 1
        Me.txtempcontabilidad_7.Tag = "7"
        '
        'txtempcontabilidad_2
        '
        Me.txtempcontabilidad_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_2.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_2.CbBuscarPosicion = 0
        Me.txtempcontabilidad_2.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_2.CbEsRequerido = False
        Me.txtempcontabilidad_2.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_2.CbTipoTexto = CLPTextBox.TipTexto.Texto_automatico
        Me.txtempcontabilidad_2.CbUserValues = Nothing
        Me.txtempcontabilidad_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_2.ForeColor = System.Drawing.Color.Red
        Me.txtempcontabilidad_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_2.Location = New System.Drawing.Point(11, 24)
        Me.txtempcontabilidad_2.MaxLength = 4000
        Me.txtempcontabilidad_2.Name = "txtempcontabilidad_2"
        Me.txtempcontabilidad_2.ReadOnly = True
        Me.txtempcontabilidad_2.Size = New System.Drawing.Size(505, 20)
        Me.txtempcontabilidad_2.TabIndex = 1
        Me.txtempcontabilidad_2.Tag = "2"
        '
        'txtempcontabilidad_1
        '
        Me.txtempcontabilidad_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_1.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_1.CbBuscarPosicion = 0
        Me.txtempcontabilidad_1.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_1.CbEsRequerido = False
        Me.txtempcontabilidad_1.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_1.CbTipoTexto = CLPTextBox.TipTexto.Texto_automatico
        Me.txtempcontabilidad_1.CbUserValues = Nothing
        Me.txtempcontabilidad_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_1.ForeColor = System.Drawing.Color.Red
        Me.txtempcontabilidad_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_1.Location = New System.Drawing.Point(37, 24)
        Me.txtempcontabilidad_1.Name = "txtempcontabilidad_1"
        Me.txtempcontabilidad_1.ReadOnly = True
        Me.txtempcontabilidad_1.Size = New System.Drawing.Size(20, 20)
        Me.txtempcontabilidad_1.TabIndex = 200
        Me.txtempcontabilidad_1.Tag = "1"
        '
        'txtempcontabilidad_0
        '
        Me.txtempcontabilidad_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontabilidad_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontabilidad_0.CbBuscarEntidad = Nothing
        Me.txtempcontabilidad_0.CbBuscarPosicion = 0
        Me.txtempcontabilidad_0.CbDecimals = CType(2, Byte)
        Me.txtempcontabilidad_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtempcontabilidad_0.CbEsRequerido = False
        Me.txtempcontabilidad_0.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtempcontabilidad_0.CbTipoTexto = CLPTextBox.TipTexto.Texto_automatico
        Me.txtempcontabilidad_0.CbUserValues = Nothing
        Me.txtempcontabilidad_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontabilidad_0.ForeColor = System.Drawing.Color.Red
        Me.txtempcontabilidad_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontabilidad_0.Location = New System.Drawing.Point(11, 24)
        Me.txtempcontabilidad_0.Name = "txtempcontabilidad_0"
        Me.txtempcontabilidad_0.ReadOnly = True
        Me.txtempcontabilidad_0.Size = New System.Drawing.Size(20, 20)
        Me.txtempcontabilidad_0.TabIndex = 200
        Me.txtempcontabilidad_0.Tag = "0"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Empresa_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Empresa_F_General"
        Me.Text = "Empresa_F_General"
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
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.JTab.PerformLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.CMCombo.ResumeLayout(False)
        CType(Me.BtnLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage7.ResumeLayout(False)
        Me.UiTabPage7.PerformLayout()
        CType(Me.BtnRuta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnRuta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
