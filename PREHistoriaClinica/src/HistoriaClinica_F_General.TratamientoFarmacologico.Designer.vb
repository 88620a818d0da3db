Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chkhistratamientofarmacologico_23
        '
        Me.chkhistratamientofarmacologico_23.TabIndex = 3
        Me.chkhistratamientofarmacologico_23.Tag = "23"
        Me.chkhistratamientofarmacologico_23.Text = "Visado"
        Me.chkhistratamientofarmacologico_23.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_25
        '
        Me.txthistratamientofarmacologico_25.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_25.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_25.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_25.Location = New System.Drawing.Point(614, 8)
        Me.txthistratamientofarmacologico_25.Name = "txthistratamientofarmacologico_25"
        Me.txthistratamientofarmacologico_25.Size = New System.Drawing.Size(92, 20)
        Me.txthistratamientofarmacologico_25.TabIndex = 5
        Me.txthistratamientofarmacologico_25.Tag = "25"
        Me.txthistratamientofarmacologico_25.Visible = False
        '
        'txthistratamientofarmacologico_24
        '
        Me.txthistratamientofarmacologico_24.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_24.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_24.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthistratamientofarmacologico_24.Location = New System.Drawing.Point(493, 8)
        Me.txthistratamientofarmacologico_24.Name = "txthistratamientofarmacologico_24"
        Me.txthistratamientofarmacologico_24.Size = New System.Drawing.Size(92, 20)
        Me.txthistratamientofarmacologico_24.TabIndex = 4
        Me.txthistratamientofarmacologico_24.Tag = "24"
        Me.txthistratamientofarmacologico_24.Visible = False
        '
        'LabelVisadoFin
        '
        Me.LabelVisadoFin.AutoSize = True
        Me.LabelVisadoFin.BackColor = System.Drawing.Color.Transparent
        Me.LabelVisadoFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelVisadoFin.Location = New System.Drawing.Point(585, 11)
        Me.LabelVisadoFin.Name = "LabelVisadoFin"
        Me.LabelVisadoFin.Size = New System.Drawing.Size(32, 13)
        Me.LabelVisadoFin.TabIndex = 320
        Me.LabelVisadoFin.Text = "Fin : "
        Me.LabelVisadoFin.Visible = False
        '
        'LabelEx218
        '
        Me.LabelEx218.AutoSize = True
        Me.LabelEx218.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx218.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx218.Location = New System.Drawing.Point(8, 257)
        Me.LabelEx218.Name = "LabelEx218"
        Me.LabelEx218.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx218.TabIndex = 369
        Me.LabelEx218.Text = "Observaciones"
        '
        'btnCalcularFecha
        '
        Me.btnCalcularFecha.Location = New System.Drawing.Point(738, 302)
        Me.btnCalcularFecha.Name = "btnCalcularFecha"
        Me.btnCalcularFecha.Size = New System.Drawing.Size(75, 25)
        Me.btnCalcularFecha.TabIndex = 367
        Me.btnCalcularFecha.Values.Text = "CALCULAR"
        '
        'LabelEx166
        '
        Me.LabelEx166.AutoSize = True
        Me.LabelEx166.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx166.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx166.Location = New System.Drawing.Point(746, 258)
        Me.LabelEx166.Name = "LabelEx166"
        Me.LabelEx166.Size = New System.Drawing.Size(122, 13)
        Me.LabelEx166.TabIndex = 366
        Me.LabelEx166.Text = "Finalización Prevista"
        '
        'txthistratamientofarmacologico_32
        '
        Me.txthistratamientofarmacologico_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_32.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_32.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_32.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_32.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_32.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_32.CbEsRequerido = False
        Me.txthistratamientofarmacologico_32.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_32.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_32.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_32.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_32.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_32.Location = New System.Drawing.Point(749, 271)
        Me.txthistratamientofarmacologico_32.Name = "txthistratamientofarmacologico_32"
        Me.txthistratamientofarmacologico_32.ReadOnly = True
        Me.txthistratamientofarmacologico_32.Size = New System.Drawing.Size(75, 20)
        Me.txthistratamientofarmacologico_32.TabIndex = 365
        Me.txthistratamientofarmacologico_32.Tag = "32"
        Me.txthistratamientofarmacologico_32.Text = " "
        Me.txthistratamientofarmacologico_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkhistratamientofarmacologico_17
        '
        Me.chkhistratamientofarmacologico_17.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_17.Location = New System.Drawing.Point(690, 233)
        Me.chkhistratamientofarmacologico_17.Name = "chkhistratamientofarmacologico_17"
        Me.chkhistratamientofarmacologico_17.Size = New System.Drawing.Size(92, 20)
        Me.chkhistratamientofarmacologico_17.TabIndex = 19
        Me.chkhistratamientofarmacologico_17.Tag = "17"
        Me.chkhistratamientofarmacologico_17.Text = "Al Acostarse"
        Me.chkhistratamientofarmacologico_17.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_18
        '
        Me.txthistratamientofarmacologico_18.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_18.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_18.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_18.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_18.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_18.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_18.CbEsRequerido = False
        Me.txthistratamientofarmacologico_18.CbFormat = CLPTextBox.tbFormats.Numerico_Punto_Decimal
        Me.txthistratamientofarmacologico_18.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_18.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_18.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_18.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_18.Location = New System.Drawing.Point(783, 234)
        Me.txthistratamientofarmacologico_18.MaxLength = 10
        Me.txthistratamientofarmacologico_18.Name = "txthistratamientofarmacologico_18"
        Me.txthistratamientofarmacologico_18.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_18.TabIndex = 20
        Me.txthistratamientofarmacologico_18.Tag = "18"
        Me.txthistratamientofarmacologico_18.Text = "0"
        Me.txthistratamientofarmacologico_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_18.Visible = False
        '
        'LabelAlAcostarse
        '
        Me.LabelAlAcostarse.AutoSize = True
        Me.LabelAlAcostarse.BackColor = System.Drawing.Color.Transparent
        Me.LabelAlAcostarse.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelAlAcostarse.Location = New System.Drawing.Point(778, 221)
        Me.LabelAlAcostarse.Name = "LabelAlAcostarse"
        Me.LabelAlAcostarse.Size = New System.Drawing.Size(57, 13)
        Me.LabelAlAcostarse.TabIndex = 358
        Me.LabelAlAcostarse.Text = "Cantidad"
        Me.LabelAlAcostarse.Visible = False
        '
        'cmbhistratamientofarmacologico_31
        '
        Me.cmbhistratamientofarmacologico_31.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbhistratamientofarmacologico_31.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbhistratamientofarmacologico_31.BackColor = System.Drawing.Color.White
        Me.cmbhistratamientofarmacologico_31.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbhistratamientofarmacologico_31.CbBuscarEntidad = "tipperiocidad"
        Me.cmbhistratamientofarmacologico_31.CbBuscarPosicion = 0
        Me.cmbhistratamientofarmacologico_31.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbhistratamientofarmacologico_31.ContextMenuStrip = Me.CMCombo
        Me.cmbhistratamientofarmacologico_31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbhistratamientofarmacologico_31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbhistratamientofarmacologico_31.ForeColor = System.Drawing.Color.Black
        Me.cmbhistratamientofarmacologico_31.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbhistratamientofarmacologico_31.FormattingEnabled = True
        Me.cmbhistratamientofarmacologico_31.Location = New System.Drawing.Point(687, 47)
        Me.cmbhistratamientofarmacologico_31.Name = "cmbhistratamientofarmacologico_31"
        Me.cmbhistratamientofarmacologico_31.Size = New System.Drawing.Size(164, 21)
        Me.cmbhistratamientofarmacologico_31.TabIndex = 10
        Me.cmbhistratamientofarmacologico_31.Tag = "31"
        '
        'chkhistratamientofarmacologico_13
        '
        Me.chkhistratamientofarmacologico_13.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_13.Location = New System.Drawing.Point(690, 157)
        Me.chkhistratamientofarmacologico_13.Name = "chkhistratamientofarmacologico_13"
        Me.chkhistratamientofarmacologico_13.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_13.TabIndex = 15
        Me.chkhistratamientofarmacologico_13.Tag = "13"
        Me.chkhistratamientofarmacologico_13.Text = "Merienda"
        Me.chkhistratamientofarmacologico_13.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_14
        '
        Me.txthistratamientofarmacologico_14.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_14.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_14.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_14.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_14.CbEsRequerido = False
        Me.txthistratamientofarmacologico_14.CbFormat = CLPTextBox.tbFormats.Numerico_Punto_Decimal
        Me.txthistratamientofarmacologico_14.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_14.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_14.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_14.Location = New System.Drawing.Point(783, 158)
        Me.txthistratamientofarmacologico_14.MaxLength = 10
        Me.txthistratamientofarmacologico_14.Name = "txthistratamientofarmacologico_14"
        Me.txthistratamientofarmacologico_14.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_14.TabIndex = 16
        Me.txthistratamientofarmacologico_14.Tag = "14"
        Me.txthistratamientofarmacologico_14.Text = "0"
        Me.txthistratamientofarmacologico_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_14.Visible = False
        '
        'LabelMerienda
        '
        Me.LabelMerienda.AutoSize = True
        Me.LabelMerienda.BackColor = System.Drawing.Color.Transparent
        Me.LabelMerienda.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelMerienda.Location = New System.Drawing.Point(778, 145)
        Me.LabelMerienda.Name = "LabelMerienda"
        Me.LabelMerienda.Size = New System.Drawing.Size(57, 13)
        Me.LabelMerienda.TabIndex = 352
        Me.LabelMerienda.Text = "Cantidad"
        Me.LabelMerienda.Visible = False
        '
        'LabelEx222
        '
        Me.LabelEx222.AutoSize = True
        Me.LabelEx222.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx222.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx222.Location = New System.Drawing.Point(42, 152)
        Me.LabelEx222.Name = "LabelEx222"
        Me.LabelEx222.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx222.TabIndex = 347
        Me.LabelEx222.Text = "Episodio Clínico"
        '
        'txthistratamientofarmacologico_30
        '
        Me.txthistratamientofarmacologico_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_30.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_30.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_30.CbBuscarPosicion = 5
        Me.txthistratamientofarmacologico_30.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_30.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_30.CbEsRequerido = False
        Me.txthistratamientofarmacologico_30.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_30.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_30.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_30.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_30.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_30.Location = New System.Drawing.Point(43, 166)
        Me.txthistratamientofarmacologico_30.Multiline = True
        Me.txthistratamientofarmacologico_30.Name = "txthistratamientofarmacologico_30"
        Me.txthistratamientofarmacologico_30.ReadOnly = True
        Me.txthistratamientofarmacologico_30.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_30.Size = New System.Drawing.Size(624, 43)
        Me.txthistratamientofarmacologico_30.TabIndex = 346
        Me.txthistratamientofarmacologico_30.Tag = "30"
        Me.txthistratamientofarmacologico_30.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelEx221
        '
        Me.LabelEx221.AutoSize = True
        Me.LabelEx221.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx221.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx221.Location = New System.Drawing.Point(174, 136)
        Me.LabelEx221.Name = "LabelEx221"
        Me.LabelEx221.Size = New System.Drawing.Size(29, 13)
        Me.LabelEx221.TabIndex = 345
        Me.LabelEx221.Text = "Fin :"
        '
        'LabelEx220
        '
        Me.LabelEx220.AutoSize = True
        Me.LabelEx220.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx220.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx220.Location = New System.Drawing.Point(43, 136)
        Me.LabelEx220.Name = "LabelEx220"
        Me.LabelEx220.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx220.TabIndex = 344
        Me.LabelEx220.Text = "Inicio"
        '
        'txthistratamientofarmacologico_29
        '
        Me.txthistratamientofarmacologico_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_29.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_29.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_29.CbBuscarPosicion = 4
        Me.txthistratamientofarmacologico_29.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_29.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_29.CbEsRequerido = False
        Me.txthistratamientofarmacologico_29.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_29.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_29.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_29.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_29.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_29.Location = New System.Drawing.Point(206, 132)
        Me.txthistratamientofarmacologico_29.Name = "txthistratamientofarmacologico_29"
        Me.txthistratamientofarmacologico_29.ReadOnly = True
        Me.txthistratamientofarmacologico_29.Size = New System.Drawing.Size(88, 20)
        Me.txthistratamientofarmacologico_29.TabIndex = 343
        Me.txthistratamientofarmacologico_29.Tag = "29"
        Me.txthistratamientofarmacologico_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txthistratamientofarmacologico_28
        '
        Me.txthistratamientofarmacologico_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_28.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_28.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_28.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_28.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_28.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_28.CbEsRequerido = False
        Me.txthistratamientofarmacologico_28.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_28.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_28.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_28.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_28.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_28.Location = New System.Drawing.Point(85, 132)
        Me.txthistratamientofarmacologico_28.Name = "txthistratamientofarmacologico_28"
        Me.txthistratamientofarmacologico_28.ReadOnly = True
        Me.txthistratamientofarmacologico_28.Size = New System.Drawing.Size(88, 20)
        Me.txthistratamientofarmacologico_28.TabIndex = 342
        Me.txthistratamientofarmacologico_28.Tag = "28"
        Me.txthistratamientofarmacologico_28.Text = " "
        Me.txthistratamientofarmacologico_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx219
        '
        Me.LabelEx219.AutoSize = True
        Me.LabelEx219.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx219.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx219.Location = New System.Drawing.Point(45, 51)
        Me.LabelEx219.Name = "LabelEx219"
        Me.LabelEx219.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx219.TabIndex = 341
        Me.LabelEx219.Text = "C.I.E. 10"
        '
        'LabelEx167
        '
        Me.LabelEx167.AutoSize = True
        Me.LabelEx167.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx167.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx167.Location = New System.Drawing.Point(43, 71)
        Me.LabelEx167.Name = "LabelEx167"
        Me.LabelEx167.Size = New System.Drawing.Size(159, 13)
        Me.LabelEx167.TabIndex = 340
        Me.LabelEx167.Text = "Observaciones Diagnóstico"
        '
        'txthistratamientofarmacologico_4
        '
        Me.txthistratamientofarmacologico_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_4.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_4.CbBuscarPosicion = 2
        Me.txthistratamientofarmacologico_4.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_4.CbEsRequerido = False
        Me.txthistratamientofarmacologico_4.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_4.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_4.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_4.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_4.Location = New System.Drawing.Point(44, 87)
        Me.txthistratamientofarmacologico_4.Multiline = True
        Me.txthistratamientofarmacologico_4.Name = "txthistratamientofarmacologico_4"
        Me.txthistratamientofarmacologico_4.ReadOnly = True
        Me.txthistratamientofarmacologico_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthistratamientofarmacologico_4.Size = New System.Drawing.Size(624, 43)
        Me.txthistratamientofarmacologico_4.TabIndex = 339
        Me.txthistratamientofarmacologico_4.Tag = "4"
        '
        'chkhistratamientofarmacologico_15
        '
        Me.chkhistratamientofarmacologico_15.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_15.Location = New System.Drawing.Point(690, 194)
        Me.chkhistratamientofarmacologico_15.Name = "chkhistratamientofarmacologico_15"
        Me.chkhistratamientofarmacologico_15.Size = New System.Drawing.Size(56, 20)
        Me.chkhistratamientofarmacologico_15.TabIndex = 17
        Me.chkhistratamientofarmacologico_15.Tag = "15"
        Me.chkhistratamientofarmacologico_15.Text = "Cena"
        Me.chkhistratamientofarmacologico_15.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_11
        '
        Me.chkhistratamientofarmacologico_11.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_11.Location = New System.Drawing.Point(690, 119)
        Me.chkhistratamientofarmacologico_11.Name = "chkhistratamientofarmacologico_11"
        Me.chkhistratamientofarmacologico_11.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_11.TabIndex = 13
        Me.chkhistratamientofarmacologico_11.Tag = "11"
        Me.chkhistratamientofarmacologico_11.Text = "Comida"
        Me.chkhistratamientofarmacologico_11.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkhistratamientofarmacologico_9
        '
        Me.chkhistratamientofarmacologico_9.BackColor = System.Drawing.Color.Transparent
        Me.chkhistratamientofarmacologico_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkhistratamientofarmacologico_9.Location = New System.Drawing.Point(689, 84)
        Me.chkhistratamientofarmacologico_9.Name = "chkhistratamientofarmacologico_9"
        Me.chkhistratamientofarmacologico_9.Size = New System.Drawing.Size(84, 20)
        Me.chkhistratamientofarmacologico_9.TabIndex = 11
        Me.chkhistratamientofarmacologico_9.Tag = "9"
        Me.chkhistratamientofarmacologico_9.Text = "Desayuno"
        Me.chkhistratamientofarmacologico_9.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txthistratamientofarmacologico_7
        '
        Me.txthistratamientofarmacologico_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_7.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_7.CbBuscarPosicion = 2
        Me.txthistratamientofarmacologico_7.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_7.CbEsRequerido = False
        Me.txthistratamientofarmacologico_7.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_7.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_7.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_7.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.Location = New System.Drawing.Point(279, 231)
        Me.txthistratamientofarmacologico_7.Multiline = True
        Me.txthistratamientofarmacologico_7.Name = "txthistratamientofarmacologico_7"
        Me.txthistratamientofarmacologico_7.ReadOnly = True
        Me.txthistratamientofarmacologico_7.Size = New System.Drawing.Size(345, 20)
        Me.txthistratamientofarmacologico_7.TabIndex = 3
        Me.txthistratamientofarmacologico_7.Tag = "7"
        '
        'txthistratamientofarmacologico_6
        '
        Me.txthistratamientofarmacologico_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_6.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_6.CbBuscarPosicion = 1
        Me.txthistratamientofarmacologico_6.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_6.CbEsRequerido = False
        Me.txthistratamientofarmacologico_6.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_6.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_6.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_6.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.Location = New System.Drawing.Point(38, 231)
        Me.txthistratamientofarmacologico_6.Name = "txthistratamientofarmacologico_6"
        Me.txthistratamientofarmacologico_6.ReadOnly = True
        Me.txthistratamientofarmacologico_6.Size = New System.Drawing.Size(240, 20)
        Me.txthistratamientofarmacologico_6.TabIndex = 3
        Me.txthistratamientofarmacologico_6.Tag = "6"
        '
        'txthistratamientofarmacologico_16
        '
        Me.txthistratamientofarmacologico_16.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_16.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_16.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_16.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_16.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_16.CbEsRequerido = False
        Me.txthistratamientofarmacologico_16.CbFormat = CLPTextBox.tbFormats.Numerico_Punto_Decimal
        Me.txthistratamientofarmacologico_16.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_16.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_16.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_16.Location = New System.Drawing.Point(783, 195)
        Me.txthistratamientofarmacologico_16.MaxLength = 10
        Me.txthistratamientofarmacologico_16.Name = "txthistratamientofarmacologico_16"
        Me.txthistratamientofarmacologico_16.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_16.TabIndex = 18
        Me.txthistratamientofarmacologico_16.Tag = "16"
        Me.txthistratamientofarmacologico_16.Text = "0"
        Me.txthistratamientofarmacologico_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_16.Visible = False
        '
        'txthistratamientofarmacologico_12
        '
        Me.txthistratamientofarmacologico_12.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_12.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_12.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_12.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_12.CbEsRequerido = False
        Me.txthistratamientofarmacologico_12.CbFormat = CLPTextBox.tbFormats.Numerico_Punto_Decimal
        Me.txthistratamientofarmacologico_12.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_12.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_12.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_12.Location = New System.Drawing.Point(783, 120)
        Me.txthistratamientofarmacologico_12.MaxLength = 10
        Me.txthistratamientofarmacologico_12.Name = "txthistratamientofarmacologico_12"
        Me.txthistratamientofarmacologico_12.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_12.TabIndex = 14
        Me.txthistratamientofarmacologico_12.Tag = "12"
        Me.txthistratamientofarmacologico_12.Text = "0"
        Me.txthistratamientofarmacologico_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_12.Visible = False
        '
        'txthistratamientofarmacologico_10
        '
        Me.txthistratamientofarmacologico_10.BackColor = System.Drawing.Color.White
        Me.txthistratamientofarmacologico_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_10.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_10.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_10.CbDecimals = CType(4, Byte)
        Me.txthistratamientofarmacologico_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_10.CbEsRequerido = False
        Me.txthistratamientofarmacologico_10.CbFormat = CLPTextBox.tbFormats.Numerico_Punto_Decimal
        Me.txthistratamientofarmacologico_10.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_10.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_10.ForeColor = System.Drawing.Color.Black
        Me.txthistratamientofarmacologico_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_10.Location = New System.Drawing.Point(783, 84)
        Me.txthistratamientofarmacologico_10.MaxLength = 10
        Me.txthistratamientofarmacologico_10.Name = "txthistratamientofarmacologico_10"
        Me.txthistratamientofarmacologico_10.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_10.TabIndex = 12
        Me.txthistratamientofarmacologico_10.Tag = "10"
        Me.txthistratamientofarmacologico_10.Text = "0"
        Me.txthistratamientofarmacologico_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txthistratamientofarmacologico_10.Visible = False
        '
        'txthistratamientofarmacologico_19
        '
        Me.txthistratamientofarmacologico_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_19.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_19.CbBuscarEntidad = Nothing
        Me.txthistratamientofarmacologico_19.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_19.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_19.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_19.CbEsRequerido = False
        Me.txthistratamientofarmacologico_19.CbFormat = CLPTextBox.tbFormats.NumDecimal_No_Negativo
        Me.txthistratamientofarmacologico_19.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_19.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_19.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_19.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_19.Location = New System.Drawing.Point(688, 271)
        Me.txthistratamientofarmacologico_19.MaxLength = 10
        Me.txthistratamientofarmacologico_19.Name = "txthistratamientofarmacologico_19"
        Me.txthistratamientofarmacologico_19.ReadOnly = True
        Me.txthistratamientofarmacologico_19.Size = New System.Drawing.Size(57, 20)
        Me.txthistratamientofarmacologico_19.TabIndex = 16
        Me.txthistratamientofarmacologico_19.Tag = "19"
        '
        'txthistratamientofarmacologico_8
        '
        Me.txthistratamientofarmacologico_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_8.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_8.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_8.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_8.CbEsRequerido = False
        Me.txthistratamientofarmacologico_8.CbFormat = CLPTextBox.tbFormats.NumDecimal_No_Negativo
        Me.txthistratamientofarmacologico_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_8.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_8.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.Location = New System.Drawing.Point(625, 231)
        Me.txthistratamientofarmacologico_8.Name = "txthistratamientofarmacologico_8"
        Me.txthistratamientofarmacologico_8.ReadOnly = True
        Me.txthistratamientofarmacologico_8.Size = New System.Drawing.Size(50, 20)
        Me.txthistratamientofarmacologico_8.TabIndex = 15
        Me.txthistratamientofarmacologico_8.Tag = "8"
        Me.txthistratamientofarmacologico_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txthistratamientofarmacologico_3
        '
        Me.txthistratamientofarmacologico_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_3.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_3.CbBuscarPosicion = 1
        Me.txthistratamientofarmacologico_3.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_3.CbEsRequerido = False
        Me.txthistratamientofarmacologico_3.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_3.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_3.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_3.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_3.Location = New System.Drawing.Point(98, 49)
        Me.txthistratamientofarmacologico_3.Name = "txthistratamientofarmacologico_3"
        Me.txthistratamientofarmacologico_3.ReadOnly = True
        Me.txthistratamientofarmacologico_3.Size = New System.Drawing.Size(569, 20)
        Me.txthistratamientofarmacologico_3.TabIndex = 324
        Me.txthistratamientofarmacologico_3.Tag = "3"
        '
        'txthistratamientofarmacologico_2
        '
        Me.txthistratamientofarmacologico_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_2.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthistratamientofarmacologico_2.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_2.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_2.CbEsRequerido = False
        Me.txthistratamientofarmacologico_2.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txthistratamientofarmacologico_2.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthistratamientofarmacologico_2.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_2.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_2.Location = New System.Drawing.Point(395, 49)
        Me.txthistratamientofarmacologico_2.Name = "txthistratamientofarmacologico_2"
        Me.txthistratamientofarmacologico_2.ReadOnly = True
        Me.txthistratamientofarmacologico_2.Size = New System.Drawing.Size(58, 20)
        Me.txthistratamientofarmacologico_2.TabIndex = 323
        Me.txthistratamientofarmacologico_2.Tag = "2"
        Me.txthistratamientofarmacologico_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx207
        '
        Me.LabelEx207.AutoSize = True
        Me.LabelEx207.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx207.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx207.Location = New System.Drawing.Point(279, 215)
        Me.LabelEx207.Name = "LabelEx207"
        Me.LabelEx207.Size = New System.Drawing.Size(152, 13)
        Me.LabelEx207.TabIndex = 322
        Me.LabelEx207.Text = "Descripción Medicamento"
        '
        'LabelEx168
        '
        Me.LabelEx168.AutoSize = True
        Me.LabelEx168.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx168.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx168.Location = New System.Drawing.Point(38, 216)
        Me.LabelEx168.Name = "LabelEx168"
        Me.LabelEx168.Size = New System.Drawing.Size(131, 13)
        Me.LabelEx168.TabIndex = 322
        Me.LabelEx168.Text = "Nombre Medicamento"
        '
        'LabelVisadoUlt
        '
        Me.LabelVisadoUlt.AutoSize = True
        Me.LabelVisadoUlt.BackColor = System.Drawing.Color.Transparent
        Me.LabelVisadoUlt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelVisadoUlt.Location = New System.Drawing.Point(323, 288)
    End Sub

End Class
