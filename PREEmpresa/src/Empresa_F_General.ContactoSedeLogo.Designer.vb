Partial Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'cmbempdireccion_8
        '
        Me.cmbempdireccion_8.TabIndex = 6
        Me.cmbempdireccion_8.Tag = "8"
        ' 
        ' cmbempdireccion_5
        ' 
        Me.cmbempdireccion_5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbempdireccion_5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbempdireccion_5.BackColor = System.Drawing.Color.White
        Me.cmbempdireccion_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbempdireccion_5.CbBuscarEntidad = "tipprovincia"
        Me.cmbempdireccion_5.CbBuscarPosicion = 1
        Me.cmbempdireccion_5.CbTabla = Nothing
        Me.cmbempdireccion_5.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.cmbempdireccion_5.ContextMenuStrip = CMCombo
        Me.cmbempdireccion_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbempdireccion_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbempdireccion_5.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.cmbempdireccion_5.ForeColor = System.Drawing.Color.Black
        Me.cmbempdireccion_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbempdireccion_5.FormattingEnabled = True
        Me.cmbempdireccion_5.Location = New System.Drawing.Point(367, 63)
        Me.cmbempdireccion_5.Name = "cmbempdireccion_5"
        Me.cmbempdireccion_5.Size = New System.Drawing.Size(143, 21)
        Me.cmbempdireccion_5.TabIndex = 3
        Me.cmbempdireccion_5.Tag = "5"
        ' 
        ' txtempdireccion_7
        ' 
        Me.txtempdireccion_7.BackColor = System.Drawing.Color.White
        Me.txtempdireccion_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_7.CbBuscarEntidad = Nothing
        Me.txtempdireccion_7.CbBuscarPosicion = 0
        Me.txtempdireccion_7.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_7.CbDecSeparator = ","c
        Me.txtempdireccion_7.CbEsRequerido = False
        Me.txtempdireccion_7.CbFormat = CLPTextBox.tbFormats.Codigo
        Me.txtempdireccion_7.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempdireccion_7.CbUserValues = Nothing
        Me.txtempdireccion_7.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_7.ForeColor = System.Drawing.Color.Black
        Me.txtempdireccion_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_7.Location = New System.Drawing.Point(105, 102)
        Me.txtempdireccion_7.MaxLength = 5
        Me.txtempdireccion_7.Name = "txtempdireccion_7"
        Me.txtempdireccion_7.Size = New System.Drawing.Size(90, 20)
        Me.txtempdireccion_7.TabIndex = 5
        Me.txtempdireccion_7.Tag = "7"
        Me.txtempdireccion_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' txtempdireccion_4
        ' 
        Me.txtempdireccion_4.BackColor = System.Drawing.Color.White
        Me.txtempdireccion_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_4.CbBuscarEntidad = Nothing
        Me.txtempdireccion_4.CbBuscarPosicion = 0
        Me.txtempdireccion_4.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_4.CbDecSeparator = ","c
        Me.txtempdireccion_4.CbEsRequerido = False
        Me.txtempdireccion_4.CbFormat = CLPTextBox.tbFormats.Codigo
        Me.txtempdireccion_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempdireccion_4.CbUserValues = Nothing
        Me.txtempdireccion_4.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_4.ForeColor = System.Drawing.Color.Black
        Me.txtempdireccion_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_4.Location = New System.Drawing.Point(11, 102)
        Me.txtempdireccion_4.MaxLength = 5
        Me.txtempdireccion_4.Name = "txtempdireccion_4"
        Me.txtempdireccion_4.Size = New System.Drawing.Size(75, 20)
        Me.txtempdireccion_4.TabIndex = 4
        Me.txtempdireccion_4.Tag = "4"
        Me.txtempdireccion_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' 
        ' txtempdireccion_3
        ' 
        Me.txtempdireccion_3.BackColor = System.Drawing.Color.White
        Me.txtempdireccion_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_3.CbBuscarEntidad = Nothing
        Me.txtempdireccion_3.CbBuscarPosicion = 0
        Me.txtempdireccion_3.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_3.CbDecSeparator = ","c
        Me.txtempdireccion_3.CbEsRequerido = False
        Me.txtempdireccion_3.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempdireccion_3.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempdireccion_3.CbUserValues = Nothing
        Me.txtempdireccion_3.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_3.ForeColor = System.Drawing.Color.Black
        Me.txtempdireccion_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_3.Location = New System.Drawing.Point(11, 63)
        Me.txtempdireccion_3.MaxLength = 200
        Me.txtempdireccion_3.Name = "txtempdireccion_3"
        Me.txtempdireccion_3.Size = New System.Drawing.Size(345, 20)
        Me.txtempdireccion_3.TabIndex = 2
        Me.txtempdireccion_3.Tag = "3"
        ' 
        ' txtempdireccion_2
        ' 
        Me.txtempdireccion_2.BackColor = System.Drawing.Color.White
        Me.txtempdireccion_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_2.CbBuscarEntidad = Nothing
        Me.txtempdireccion_2.CbBuscarPosicion = 0
        Me.txtempdireccion_2.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_2.CbDecSeparator = ","c
        Me.txtempdireccion_2.CbEsRequerido = False
        Me.txtempdireccion_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempdireccion_2.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempdireccion_2.CbUserValues = Nothing
        Me.txtempdireccion_2.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_2.ForeColor = System.Drawing.Color.Black
        Me.txtempdireccion_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_2.Location = New System.Drawing.Point(11, 24)
        Me.txtempdireccion_2.MaxLength = 200
        Me.txtempdireccion_2.Name = "txtempdireccion_2"
        Me.txtempdireccion_2.Size = New System.Drawing.Size(500, 20)
        Me.txtempdireccion_2.TabIndex = 1
        Me.txtempdireccion_2.Tag = "2"
        ' 
        ' txtempdireccion_1
        ' 
        Me.txtempdireccion_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_1.CbBuscarEntidad = Nothing
        Me.txtempdireccion_1.CbBuscarPosicion = 0
        Me.txtempdireccion_1.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_1.CbDecSeparator = ","c
        Me.txtempdireccion_1.CbEsRequerido = False
        Me.txtempdireccion_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempdireccion_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempdireccion_1.CbUserValues = Nothing
        Me.txtempdireccion_1.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_1.ForeColor = System.Drawing.Color.Red
        Me.txtempdireccion_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_1.Location = New System.Drawing.Point(37, 24)
        Me.txtempdireccion_1.Name = "txtempdireccion_1"
        Me.txtempdireccion_1.ReadOnly = True
        Me.txtempdireccion_1.Size = New System.Drawing.Size(20, 20)
        Me.txtempdireccion_1.TabIndex = 200
        Me.txtempdireccion_1.Tag = "1"
        ' 
        ' txtempdireccion_0
        ' 
        Me.txtempdireccion_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempdireccion_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempdireccion_0.CbBuscarEntidad = Nothing
        Me.txtempdireccion_0.CbBuscarPosicion = 0
        Me.txtempdireccion_0.CbDecimals = CType(2, Byte)
        Me.txtempdireccion_0.CbDecSeparator = ","c
        Me.txtempdireccion_0.CbEsRequerido = False
        Me.txtempdireccion_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempdireccion_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempdireccion_0.CbUserValues = Nothing
        Me.txtempdireccion_0.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.txtempdireccion_0.ForeColor = System.Drawing.Color.Red
        Me.txtempdireccion_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempdireccion_0.Location = New System.Drawing.Point(11, 24)
        Me.txtempdireccion_0.Name = "txtempdireccion_0"
        Me.txtempdireccion_0.ReadOnly = True
        Me.txtempdireccion_0.Size = New System.Drawing.Size(20, 20)
        Me.txtempdireccion_0.TabIndex = 200
        Me.txtempdireccion_0.Tag = "0"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.LabelEx23)
        Me.UiTabPage4.Controls.Add(Me.LabelEx22)
        Me.UiTabPage4.Controls.Add(Me.LabelEx21)
        Me.UiTabPage4.Controls.Add(Me.chkempcontacto_5)
        Me.UiTabPage4.Controls.Add(Me.cmbempcontacto_2)
        Me.UiTabPage4.Controls.Add(Me.txtempcontacto_4)
        Me.UiTabPage4.Controls.Add(Me.txtempcontacto_3)
        Me.UiTabPage4.Controls.Add(Me.txtempcontacto_1)
        Me.UiTabPage4.Controls.Add(Me.txtempcontacto_0)
        Me.UiTabPage4.Key = "empcontacto"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(970, 316)
        Me.UiTabPage4.TabIndex = 9
        Me.UiTabPage4.Tag = "375"
        Me.UiTabPage4.Text = "Contacto"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(8, 49)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx23.TabIndex = 12
        Me.LabelEx23.Text = "Observaciones"
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(135, 8)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(138, 13)
        Me.LabelEx22.TabIndex = 11
        Me.LabelEx22.Text = "Opción Forma Contacto"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(8, 8)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(103, 13)
        Me.LabelEx21.TabIndex = 10
        Me.LabelEx21.Text = "Formas Contacto"
        '
        'chkempcontacto_5
        '
        Me.chkempcontacto_5.BackColor = System.Drawing.Color.Transparent
        Me.chkempcontacto_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkempcontacto_5.Location = New System.Drawing.Point(464, 22)
        Me.chkempcontacto_5.Name = "chkempcontacto_5"
        Me.chkempcontacto_5.Size = New System.Drawing.Size(120, 23)
        Me.chkempcontacto_5.TabIndex = 4
        Me.chkempcontacto_5.Tag = "5"
        Me.chkempcontacto_5.Text = "Predeterminado"
        Me.chkempcontacto_5.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmbempcontacto_2
        '
        Me.cmbempcontacto_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbempcontacto_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbempcontacto_2.BackColor = System.Drawing.Color.White
        Me.cmbempcontacto_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbempcontacto_2.CbBuscarEntidad = "tipcontacto"
        Me.cmbempcontacto_2.CbBuscarPosicion = 1
        Me.cmbempcontacto_2.CbTabla = Nothing
        Me.cmbempcontacto_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.cmbempcontacto_2.ContextMenuStrip = CMCombo
        Me.cmbempcontacto_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbempcontacto_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbempcontacto_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbempcontacto_2.ForeColor = System.Drawing.Color.Black
        Me.cmbempcontacto_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbempcontacto_2.FormattingEnabled = True
        Me.cmbempcontacto_2.Location = New System.Drawing.Point(11, 24)
        Me.cmbempcontacto_2.Name = "cmbempcontacto_2"
        Me.cmbempcontacto_2.Size = New System.Drawing.Size(121, 21)
        Me.cmbempcontacto_2.TabIndex = 1
        Me.cmbempcontacto_2.Tag = "2"
        '
        'txtempcontacto_4
        '
        Me.txtempcontacto_4.BackColor = System.Drawing.Color.White
        Me.txtempcontacto_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontacto_4.CbBuscarEntidad = Nothing
        Me.txtempcontacto_4.CbBuscarPosicion = 0
        Me.txtempcontacto_4.CbDecimals = CType(2, Byte)
        Me.txtempcontacto_4.CbDecSeparator = ","c
        Me.txtempcontacto_4.CbEsRequerido = False
        Me.txtempcontacto_4.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempcontacto_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempcontacto_4.CbUserValues = Nothing
        Me.txtempcontacto_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontacto_4.ForeColor = System.Drawing.Color.Black
        Me.txtempcontacto_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontacto_4.Location = New System.Drawing.Point(11, 65)
        Me.txtempcontacto_4.MaxLength = 4000
        Me.txtempcontacto_4.Multiline = True
        Me.txtempcontacto_4.Name = "txtempcontacto_4"
        Me.txtempcontacto_4.Size = New System.Drawing.Size(450, 80)
        Me.txtempcontacto_4.TabIndex = 3
        Me.txtempcontacto_4.Tag = "4"
        '
        'txtempcontacto_3
        '
        Me.txtempcontacto_3.BackColor = System.Drawing.Color.White
        Me.txtempcontacto_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontacto_3.CbBuscarEntidad = Nothing
        Me.txtempcontacto_3.CbBuscarPosicion = 0
        Me.txtempcontacto_3.CbDecimals = CType(2, Byte)
        Me.txtempcontacto_3.CbDecSeparator = ","c
        Me.txtempcontacto_3.CbEsRequerido = False
        Me.txtempcontacto_3.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempcontacto_3.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempcontacto_3.CbUserValues = Nothing
        Me.txtempcontacto_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontacto_3.ForeColor = System.Drawing.Color.Black
        Me.txtempcontacto_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontacto_3.Location = New System.Drawing.Point(138, 24)
        Me.txtempcontacto_3.MaxLength = 150
        Me.txtempcontacto_3.Name = "txtempcontacto_3"
        Me.txtempcontacto_3.Size = New System.Drawing.Size(320, 20)
        Me.txtempcontacto_3.TabIndex = 2
        Me.txtempcontacto_3.Tag = "3"
        '
        'txtempcontacto_1
        '
        Me.txtempcontacto_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontacto_1.CbBuscarEntidad = Nothing
        Me.txtempcontacto_1.CbBuscarPosicion = 0
        Me.txtempcontacto_1.CbDecimals = CType(2, Byte)
        Me.txtempcontacto_1.CbDecSeparator = ","c
        Me.txtempcontacto_1.CbEsRequerido = False
        Me.txtempcontacto_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempcontacto_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempcontacto_1.CbUserValues = Nothing
        Me.txtempcontacto_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontacto_1.ForeColor = System.Drawing.Color.Red
        Me.txtempcontacto_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontacto_1.Location = New System.Drawing.Point(33, 24)
        Me.txtempcontacto_1.Name = "txtempcontacto_1"
        Me.txtempcontacto_1.ReadOnly = True
        Me.txtempcontacto_1.Size = New System.Drawing.Size(20, 20)
        Me.txtempcontacto_1.TabIndex = 200
        Me.txtempcontacto_1.Tag = "1"
        '
        'txtempcontacto_0
        '
        Me.txtempcontacto_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempcontacto_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempcontacto_0.CbBuscarEntidad = Nothing
        Me.txtempcontacto_0.CbBuscarPosicion = 0
        Me.txtempcontacto_0.CbDecimals = CType(2, Byte)
        Me.txtempcontacto_0.CbDecSeparator = ","c
        Me.txtempcontacto_0.CbEsRequerido = False
        Me.txtempcontacto_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempcontacto_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempcontacto_0.CbUserValues = Nothing
        Me.txtempcontacto_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempcontacto_0.ForeColor = System.Drawing.Color.Red
        Me.txtempcontacto_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempcontacto_0.Location = New System.Drawing.Point(11, 24)
        Me.txtempcontacto_0.Name = "txtempcontacto_0"
        Me.txtempcontacto_0.ReadOnly = True
        Me.txtempcontacto_0.Size = New System.Drawing.Size(20, 20)
        Me.txtempcontacto_0.TabIndex = 200
        Me.txtempcontacto_0.Tag = "0"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.LabelEx33)
        Me.UiTabPage5.Controls.Add(Me.LabelEx32)
        Me.UiTabPage5.Controls.Add(Me.LabelEx31)
        Me.UiTabPage5.Controls.Add(Me.LabelEx30)
        Me.UiTabPage5.Controls.Add(Me.chkempsede_7)
        Me.UiTabPage5.Controls.Add(Me.chkempsede_6)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_5)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_4)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_3)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_2)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_1)
        Me.UiTabPage5.Controls.Add(Me.txtempsede_0)
        Me.UiTabPage5.Key = "empsede"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(970, 316)
        Me.UiTabPage5.TabIndex = 10
        Me.UiTabPage5.Tag = "375"
        Me.UiTabPage5.Text = "Sede"
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(114, 8)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx33.TabIndex = 210
        Me.LabelEx33.Text = "IP"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(8, 88)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(97, 13)
        Me.LabelEx32.TabIndex = 209
        Me.LabelEx32.Text = "BBDD Seguridad"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(8, 48)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(73, 13)
        Me.LabelEx31.TabIndex = 208
        Me.LabelEx31.Text = "BBDD Datos"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(8, 8)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx30.TabIndex = 207
        Me.LabelEx30.Text = "Nombre"
        '
        'chkempsede_7
        '
        Me.chkempsede_7.BackColor = System.Drawing.Color.Transparent
        Me.chkempsede_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkempsede_7.Location = New System.Drawing.Point(357, 21)
        Me.chkempsede_7.Name = "chkempsede_7"
        Me.chkempsede_7.Size = New System.Drawing.Size(120, 23)
        Me.chkempsede_7.TabIndex = 206
        Me.chkempsede_7.Tag = "7"
        Me.chkempsede_7.Text = "BBDD Local"
        Me.chkempsede_7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkempsede_6
        '
        Me.chkempsede_6.BackColor = System.Drawing.Color.Transparent
        Me.chkempsede_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkempsede_6.Location = New System.Drawing.Point(282, 21)
        Me.chkempsede_6.Name = "chkempsede_6"
        Me.chkempsede_6.Size = New System.Drawing.Size(120, 23)
        Me.chkempsede_6.TabIndex = 205
        Me.chkempsede_6.Tag = "6"
        Me.chkempsede_6.Text = "Central"
        Me.chkempsede_6.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txtempsede_5
        '
        Me.txtempsede_5.BackColor = System.Drawing.Color.White
        Me.txtempsede_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_5.CbBuscarEntidad = Nothing
        Me.txtempsede_5.CbBuscarPosicion = 0
        Me.txtempsede_5.CbDecimals = CType(2, Byte)
        Me.txtempsede_5.CbDecSeparator = ","c
        Me.txtempsede_5.CbEsRequerido = False
        Me.txtempsede_5.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_5.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempsede_5.CbUserValues = Nothing
        Me.txtempsede_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_5.ForeColor = System.Drawing.Color.Black
        Me.txtempsede_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_5.Location = New System.Drawing.Point(117, 24)
        Me.txtempsede_5.MaxLength = 20
        Me.txtempsede_5.Name = "txtempsede_5"
        Me.txtempsede_5.Size = New System.Drawing.Size(150, 20)
        Me.txtempsede_5.TabIndex = 204
        Me.txtempsede_5.Tag = "5"
        Me.txtempsede_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtempsede_4
        '
        Me.txtempsede_4.BackColor = System.Drawing.Color.White
        Me.txtempsede_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_4.CbBuscarEntidad = Nothing
        Me.txtempsede_4.CbBuscarPosicion = 0
        Me.txtempsede_4.CbDecimals = CType(2, Byte)
        Me.txtempsede_4.CbDecSeparator = ","c
        Me.txtempsede_4.CbEsRequerido = False
        Me.txtempsede_4.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_4.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempsede_4.CbUserValues = Nothing
        Me.txtempsede_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_4.ForeColor = System.Drawing.Color.Black
        Me.txtempsede_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_4.Location = New System.Drawing.Point(11, 104)
        Me.txtempsede_4.MaxLength = 200
        Me.txtempsede_4.Name = "txtempsede_4"
        Me.txtempsede_4.Size = New System.Drawing.Size(450, 20)
        Me.txtempsede_4.TabIndex = 203
        Me.txtempsede_4.Tag = "4"
        '
        'txtempsede_3
        '
        Me.txtempsede_3.BackColor = System.Drawing.Color.White
        Me.txtempsede_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_3.CbBuscarEntidad = Nothing
        Me.txtempsede_3.CbBuscarPosicion = 0
        Me.txtempsede_3.CbDecimals = CType(2, Byte)
        Me.txtempsede_3.CbDecSeparator = ","c
        Me.txtempsede_3.CbEsRequerido = False
        Me.txtempsede_3.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_3.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempsede_3.CbUserValues = Nothing
        Me.txtempsede_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_3.ForeColor = System.Drawing.Color.Black
        Me.txtempsede_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_3.Location = New System.Drawing.Point(11, 64)
        Me.txtempsede_3.MaxLength = 200
        Me.txtempsede_3.Name = "txtempsede_3"
        Me.txtempsede_3.Size = New System.Drawing.Size(450, 20)
        Me.txtempsede_3.TabIndex = 202
        Me.txtempsede_3.Tag = "3"
        '
        'txtempsede_2
        '
        Me.txtempsede_2.BackColor = System.Drawing.Color.White
        Me.txtempsede_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_2.CbBuscarEntidad = Nothing
        Me.txtempsede_2.CbBuscarPosicion = 0
        Me.txtempsede_2.CbDecimals = CType(2, Byte)
        Me.txtempsede_2.CbDecSeparator = ","c
        Me.txtempsede_2.CbEsRequerido = False
        Me.txtempsede_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_2.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtempsede_2.CbUserValues = Nothing
        Me.txtempsede_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_2.ForeColor = System.Drawing.Color.Black
        Me.txtempsede_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_2.Location = New System.Drawing.Point(11, 24)
        Me.txtempsede_2.MaxLength = 10
        Me.txtempsede_2.Name = "txtempsede_2"
        Me.txtempsede_2.Size = New System.Drawing.Size(100, 20)
        Me.txtempsede_2.TabIndex = 201
        Me.txtempsede_2.Tag = "2"
        '
        'txtempsede_1
        '
        Me.txtempsede_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_1.CbBuscarEntidad = Nothing
        Me.txtempsede_1.CbBuscarPosicion = 0
        Me.txtempsede_1.CbDecimals = CType(2, Byte)
        Me.txtempsede_1.CbDecSeparator = ","c
        Me.txtempsede_1.CbEsRequerido = False
        Me.txtempsede_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempsede_1.CbUserValues = Nothing
        Me.txtempsede_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_1.ForeColor = System.Drawing.Color.Red
        Me.txtempsede_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_1.Location = New System.Drawing.Point(37, 24)
        Me.txtempsede_1.Name = "txtempsede_1"
        Me.txtempsede_1.ReadOnly = True
        Me.txtempsede_1.Size = New System.Drawing.Size(20, 20)
        Me.txtempsede_1.TabIndex = 200
        Me.txtempsede_1.Tag = "1"
        '
        'txtempsede_0
        '
        Me.txtempsede_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtempsede_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtempsede_0.CbBuscarEntidad = Nothing
        Me.txtempsede_0.CbBuscarPosicion = 0
        Me.txtempsede_0.CbDecimals = CType(2, Byte)
        Me.txtempsede_0.CbDecSeparator = ","c
        Me.txtempsede_0.CbEsRequerido = False
        Me.txtempsede_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtempsede_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtempsede_0.CbUserValues = Nothing
        Me.txtempsede_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtempsede_0.ForeColor = System.Drawing.Color.Red
        Me.txtempsede_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtempsede_0.Location = New System.Drawing.Point(11, 24)
        Me.txtempsede_0.Name = "txtempsede_0"
        Me.txtempsede_0.ReadOnly = True
        Me.txtempsede_0.Size = New System.Drawing.Size(20, 20)
        Me.txtempsede_0.TabIndex = 200
        Me.txtempsede_0.Tag = "0"
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.chkemplogo_3)
        Me.UiTabPage6.Controls.Add(Me.BtnLogo)
        Me.UiTabPage6.Controls.Add(Me.PictureBoxLogo)
        Me.UiTabPage6.Controls.Add(Me.txtemplogo_2)
        Me.UiTabPage6.Controls.Add(Me.txtemplogo_1)
        Me.UiTabPage6.Controls.Add(Me.txtemplogo_0)
        Me.UiTabPage6.Key = "emplogo"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(970, 316)
        Me.UiTabPage6.TabIndex = 11
        Me.UiTabPage6.Tag = "375"
        Me.UiTabPage6.Text = "Logo"
        '
        'chkemplogo_3
        '
        Me.chkemplogo_3.BackColor = System.Drawing.Color.Transparent
        Me.chkemplogo_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkemplogo_3.Location = New System.Drawing.Point(84, 137)
        Me.chkemplogo_3.Name = "chkemplogo_3"
        Me.chkemplogo_3.Size = New System.Drawing.Size(120, 23)
        Me.chkemplogo_3.TabIndex = 10
        Me.chkemplogo_3.Tag = "3"
        Me.chkemplogo_3.Text = "Predeterminado"
        Me.chkemplogo_3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxLogo.Location = New System.Drawing.Point(17, 10)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(169, 121)
        Me.PictureBoxLogo.TabIndex = 13
        Me.PictureBoxLogo.TabStop = False
        '
        'txtemplogo_2
        '
        Me.txtemplogo_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtemplogo_2.CbBuscarEntidad = Nothing
        Me.txtemplogo_2.CbBuscarPosicion = 0
        Me.txtemplogo_2.CbDecimals = CType(2, Byte)
        Me.txtemplogo_2.CbDecSeparator = ","c
        Me.txtemplogo_2.CbEsRequerido = False
        Me.txtemplogo_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtemplogo_2.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtemplogo_2.CbUserValues = Nothing
        Me.txtemplogo_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtemplogo_2.ForeColor = System.Drawing.Color.Red
        Me.txtemplogo_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtemplogo_2.Location = New System.Drawing.Point(17, 33)
        Me.txtemplogo_2.MaxLength = 400
        Me.txtemplogo_2.Name = "txtemplogo_2"
        Me.txtemplogo_2.ReadOnly = True
        Me.txtemplogo_2.Size = New System.Drawing.Size(100, 20)
        Me.txtemplogo_2.TabIndex = 2
        Me.txtemplogo_2.Tag = "2"
        '
        'txtemplogo_1
        '
        Me.txtemplogo_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtemplogo_1.CbBuscarEntidad = Nothing
        Me.txtemplogo_1.CbBuscarPosicion = 0
        Me.txtemplogo_1.CbDecimals = CType(2, Byte)
        Me.txtemplogo_1.CbDecSeparator = ","c
        Me.txtemplogo_1.CbEsRequerido = False
        Me.txtemplogo_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtemplogo_1.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtemplogo_1.CbUserValues = Nothing
        Me.txtemplogo_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtemplogo_1.ForeColor = System.Drawing.Color.Red
        Me.txtemplogo_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtemplogo_1.Location = New System.Drawing.Point(58, 33)
        Me.txtemplogo_1.Name = "txtemplogo_1"
        Me.txtemplogo_1.ReadOnly = True
        Me.txtemplogo_1.Size = New System.Drawing.Size(20, 20)
        Me.txtemplogo_1.TabIndex = 1
        Me.txtemplogo_1.Tag = "1"
        '
        'txtemplogo_0
        '
        Me.txtemplogo_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtemplogo_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtemplogo_0.CbBuscarEntidad = Nothing
        Me.txtemplogo_0.CbBuscarPosicion = 0
        Me.txtemplogo_0.CbDecimals = CType(2, Byte)
        Me.txtemplogo_0.CbDecSeparator = ","c
        Me.txtemplogo_0.CbEsRequerido = False
        Me.txtemplogo_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtemplogo_0.CbTipoTexto = CLPTextBox.TipTexto.Numero
        Me.txtemplogo_0.CbUserValues = Nothing
        Me.txtemplogo_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtemplogo_0.ForeColor = System.Drawing.Color.Red
        Me.txtemplogo_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtemplogo_0.Location = New System.Drawing.Point(29, 33)
        Me.txtemplogo_0.Name = "txtemplogo_0"
        Me.txtemplogo_0.ReadOnly = True
        Me.txtemplogo_0.Size = New System.Drawing.Size(20, 20)
        Me.txtemplogo_0.TabIndex = 0
        Me.txtemplogo_0.Tag = "0"
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.BtnRuta2)
        Me.UiTabPage7.Controls.Add(Me.BtnRuta)
        Me.UiTabPage7.Controls.Add(Me.LabelEx40)
        Me.UiTabPage7.Controls.Add(Me.LabelEx29)
        Me.UiTabPage7.Controls.Add(Me.LabelEx39)
        Me.UiTabPage7.Controls.Add(Me.LabelEx28)
        Me.UiTabPage7.Controls.Add(Me.LabelEx38)
        Me.UiTabPage7.Controls.Add(Me.LabelEx27)
        Me.UiTabPage7.Controls.Add(Me.LabelEx37)
        Me.UiTabPage7.Controls.Add(Me.LabelEx26)
        Me.UiTabPage7.Controls.Add(Me.LabelEx36)
        Me.UiTabPage7.Controls.Add(Me.LabelEx25)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_11)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_6)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_10)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_9)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_5)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_8)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_4)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_3)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_7)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_2)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_1)
        Me.UiTabPage7.Controls.Add(Me.txtempcontabilidad_0)
        Me.UiTabPage7.Key = "empcontabilidad"
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(970, 316)
        Me.UiTabPage7.TabIndex = 12
        Me.UiTabPage7.Tag = "300"
        Me.UiTabPage7.Text = "Contabilidad"
        '
        'BtnRuta2
        '
        Me.BtnRuta2.Location = New System.Drawing.Point(523, 59)
        Me.BtnRuta2.Name = "BtnRuta2"
        Me.BtnRuta2.Size = New System.Drawing.Size(80, 25)
        Me.BtnRuta2.TabIndex = 201
        Me.BtnRuta2.Values.Text = "Buscar Ruta"
        '
        'BtnRuta
        '
        Me.BtnRuta.Location = New System.Drawing.Point(522, 21)
        Me.BtnRuta.Name = "BtnRuta"
        Me.BtnRuta.Size = New System.Drawing.Size(80, 25)
        Me.BtnRuta.TabIndex = 201
        Me.BtnRuta.Values.Text = "Buscar Ruta"
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(138, 202)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(151, 13)
        Me.LabelEx40.TabIndex = 209
    End Sub

End Class
