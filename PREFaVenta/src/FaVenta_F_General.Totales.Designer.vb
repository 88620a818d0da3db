Partial Public Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtclidomiciliofact_0.Location = New System.Drawing.Point(536, 58)
        Me.txtclidomiciliofact_0.Name = "txtclidomiciliofact_0"
        Me.txtclidomiciliofact_0.ReadOnly = True
        Me.txtclidomiciliofact_0.Size = New System.Drawing.Size(17, 20)
        Me.txtclidomiciliofact_0.TabIndex = 10293
        Me.txtclidomiciliofact_0.Tag = "0"
        '
        'text_9
        '
        Me.text_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_9.CbBuscarEntidad = "CfgContador"
        Me.text_9.CbBuscarPosicion = 0
        Me.text_9.CbDecimals = CType(2, Byte)
        Me.text_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_9.CbEsRequerido = False
        Me.text_9.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_9.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_9.CbUserValues = Nothing
        Me.text_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_9.ForeColor = System.Drawing.Color.Red
        Me.text_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_9.Location = New System.Drawing.Point(211, 13)
        Me.text_9.Name = "text_9"
        Me.text_9.ReadOnly = True
        Me.text_9.Size = New System.Drawing.Size(11, 20)
        Me.text_9.TabIndex = 10293
        Me.text_9.Tag = "9"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(2, -1)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(57, 13)
        Me.LabelEx20.TabIndex = 10294
        Me.LabelEx20.Text = "Nº Oficial"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(30, 34)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(112, 13)
        Me.LabelEx21.TabIndex = 4324248
        Me.LabelEx21.Text = "Entidad Facturable"
        '
        'text_3
        '
        Me.text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_3.CbBuscarEntidad = "entfacturable"
        Me.text_3.CbBuscarPosicion = 0
        Me.text_3.CbDecimals = CType(2, Byte)
        Me.text_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_3.CbEsRequerido = False
        Me.text_3.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_3.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_3.CbUserValues = Nothing
        Me.text_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_3.ForeColor = System.Drawing.Color.Red
        Me.text_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_3.Location = New System.Drawing.Point(45, 50)
        Me.text_3.Name = "text_3"
        Me.text_3.ReadOnly = True
        Me.text_3.Size = New System.Drawing.Size(75, 20)
        Me.text_3.TabIndex = 4324249
        Me.text_3.Tag = "3"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(972, 220)
        Me.CrystalReportViewer1.TabIndex = 5
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'text_0
        '
        Me.text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_0.CbBuscarEntidad = Nothing
        Me.text_0.CbBuscarPosicion = 0
        Me.text_0.CbDecimals = CType(2, Byte)
        Me.text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_0.CbEsRequerido = False
        Me.text_0.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Red
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(145, 86)
        Me.text_0.Name = "text_0"
        Me.text_0.ReadOnly = True
        Me.text_0.Size = New System.Drawing.Size(36, 20)
        Me.text_0.TabIndex = 4324251
        Me.text_0.Tag = "0"
        '
        'text_22
        '
        Me.text_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_22.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_22.CbBuscarEntidad = Nothing
        Me.text_22.CbBuscarPosicion = 0
        Me.text_22.CbDecimals = CType(2, Byte)
        Me.text_22.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_22.CbEsRequerido = False
        Me.text_22.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_22.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_22.CbUserValues = Nothing
        Me.text_22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_22.ForeColor = System.Drawing.Color.Red
        Me.text_22.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_22.Location = New System.Drawing.Point(91, 164)
        Me.text_22.MaxLength = 8
        Me.text_22.Name = "text_22"
        Me.text_22.ReadOnly = True
        Me.text_22.Size = New System.Drawing.Size(63, 20)
        Me.text_22.TabIndex = 10367
        Me.text_22.Tag = "22"
        Me.text_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_14
        '
        Me.text_14.BackColor = System.Drawing.Color.White
        Me.text_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_14.CbBuscarEntidad = Nothing
        Me.text_14.CbBuscarPosicion = 0
        Me.text_14.CbDecimals = CType(2, Byte)
        Me.text_14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_14.CbEsRequerido = False
        Me.text_14.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_14.CbTipoTexto = CLPTextBox.TipTexto.NumerosEnteros
        Me.text_14.CbUserValues = Nothing
        Me.text_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_14.ForeColor = System.Drawing.Color.Black
        Me.text_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_14.Location = New System.Drawing.Point(36, 48)
        Me.text_14.MaxLength = 50
        Me.text_14.Name = "text_14"
        Me.text_14.Size = New System.Drawing.Size(36, 20)
        Me.text_14.TabIndex = 6
        Me.text_14.Tag = "14"
        Me.text_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_19
        '
        Me.text_19.BackColor = System.Drawing.Color.White
        Me.text_19.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_19.CbBuscarEntidad = Nothing
        Me.text_19.CbBuscarPosicion = 0
        Me.text_19.CbDecimals = CType(2, Byte)
        Me.text_19.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_19.CbEsRequerido = False
        Me.text_19.CbFormat = CLPTextBox.tbFormats.Moneda
        Me.text_19.CbTipoTexto = CLPTextBox.TipTexto.NumerosEnteros
        Me.text_19.CbUserValues = Nothing
        Me.text_19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_19.ForeColor = System.Drawing.Color.Black
        Me.text_19.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_19.Location = New System.Drawing.Point(33, 142)
        Me.text_19.MaxLength = 50
        Me.text_19.Name = "text_19"
        Me.text_19.Size = New System.Drawing.Size(39, 20)
        Me.text_19.TabIndex = 9
        Me.text_19.Tag = "19"
        Me.text_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_12
        '
        Me.text_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_12.CbBuscarEntidad = "cnpago"
        Me.text_12.CbBuscarPosicion = 0
        Me.text_12.CbDecimals = CType(2, Byte)
        Me.text_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_12.CbEsRequerido = False
        Me.text_12.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_12.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_12.CbUserValues = Nothing
        Me.text_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_12.ForeColor = System.Drawing.Color.Red
        Me.text_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_12.Location = New System.Drawing.Point(469, 87)
        Me.text_12.Name = "text_12"
        Me.text_12.ReadOnly = True
        Me.text_12.Size = New System.Drawing.Size(88, 20)
        Me.text_12.TabIndex = 4324255
        Me.text_12.Tag = "12"
        '
        'text_24
        '
        Me.text_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_24.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_24.CbBuscarEntidad = "tipdiapago"
        Me.text_24.CbBuscarPosicion = 0
        Me.text_24.CbDecimals = CType(2, Byte)
        Me.text_24.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_24.CbEsRequerido = False
        Me.text_24.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_24.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_24.CbUserValues = Nothing
        Me.text_24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_24.ForeColor = System.Drawing.Color.Red
        Me.text_24.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_24.Location = New System.Drawing.Point(89, 50)
        Me.text_24.Name = "text_24"
        Me.text_24.ReadOnly = True
        Me.text_24.Size = New System.Drawing.Size(100, 20)
        Me.text_24.TabIndex = 4324258
        Me.text_24.Tag = "24"
        '
        'LabelEx45
        '
        Me.LabelEx45.AutoSize = True
        Me.LabelEx45.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx45.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx45.Location = New System.Drawing.Point(358, 72)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx45.TabIndex = 4324261
        Me.LabelEx45.Text = "Día Pago"
        '
        'LabelEx47
        '
        Me.LabelEx47.AutoSize = True
        Me.LabelEx47.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx47.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx47.Location = New System.Drawing.Point(580, -1)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx47.TabIndex = 4324317
        Me.LabelEx47.Text = "Banco"
        '
        'text_26
        '
        Me.text_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_26.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_26.CbBuscarEntidad = "clibanco"
        Me.text_26.CbBuscarPosicion = 0
        Me.text_26.CbDecimals = CType(2, Byte)
        Me.text_26.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_26.CbEsRequerido = False
        Me.text_26.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_26.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_26.CbUserValues = Nothing
        Me.text_26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_26.ForeColor = System.Drawing.Color.Red
        Me.text_26.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_26.Location = New System.Drawing.Point(583, 12)
        Me.text_26.Name = "text_26"
        Me.text_26.ReadOnly = True
        Me.text_26.Size = New System.Drawing.Size(29, 20)
        Me.text_26.TabIndex = 4324315
        Me.text_26.Tag = "26"
        '
        'text_25
        '
        Me.text_25.BackColor = System.Drawing.Color.White
        Me.text_25.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_25.CbBuscarEntidad = Nothing
        Me.text_25.CbBuscarPosicion = 0
        Me.text_25.CbDecimals = CType(2, Byte)
        Me.text_25.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_25.CbEsRequerido = False
        Me.text_25.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_25.CbTipoTexto = CLPTextBox.TipTexto.NumerosEnteros
        Me.text_25.CbUserValues = Nothing
        Me.text_25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_25.ForeColor = System.Drawing.Color.Black
        Me.text_25.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_25.Location = New System.Drawing.Point(6, 121)
        Me.text_25.Multiline = True
        Me.text_25.Name = "text_25"
        Me.text_25.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text_25.Size = New System.Drawing.Size(700, 37)
        Me.text_25.TabIndex = 4
        Me.text_25.Tag = "25"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(5, 107)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx26.TabIndex = 4324319
        Me.LabelEx26.Text = "Observaciones"
        '
        'text_27
        '
        Me.text_27.BackColor = System.Drawing.Color.White
        Me.text_27.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_27.CbBuscarEntidad = Nothing
        Me.text_27.CbBuscarPosicion = 0
        Me.text_27.CbDecimals = CType(2, Byte)
        Me.text_27.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_27.CbEsRequerido = False
        Me.text_27.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_27.CbTipoTexto = CLPTextBox.TipTexto.NumerosEnteros
        Me.text_27.CbUserValues = Nothing
        Me.text_27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_27.ForeColor = System.Drawing.Color.Black
        Me.text_27.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_27.Location = New System.Drawing.Point(36, 72)
        Me.text_27.MaxLength = 50
        Me.text_27.Name = "text_27"
        Me.text_27.Size = New System.Drawing.Size(36, 20)
        Me.text_27.TabIndex = 7
        Me.text_27.Tag = "27"
        Me.text_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'text_28
        '
        Me.text_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_28.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_28.CbBuscarEntidad = Nothing
        Me.text_28.CbBuscarPosicion = 0
        Me.text_28.CbDecimals = CType(2, Byte)
        Me.text_28.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_28.CbEsRequerido = False
        Me.text_28.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_28.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_28.CbUserValues = Nothing
        Me.text_28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_28.ForeColor = System.Drawing.Color.Red
        Me.text_28.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_28.Location = New System.Drawing.Point(91, 72)
        Me.text_28.Name = "text_28"
        Me.text_28.ReadOnly = True
        Me.text_28.Size = New System.Drawing.Size(63, 20)
        Me.text_28.TabIndex = 74764
        Me.text_28.Tag = "28"
        Me.text_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx27
        '
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(3, 77)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(41, 13)
        Me.LabelEx27.TabIndex = 74765
        Me.LabelEx27.Text = "DPP"
        Me.LabelEx27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'text_2
        '
        Me.text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.text_2.Location = New System.Drawing.Point(283, 13)
        Me.text_2.Name = "text_2"
        Me.text_2.Size = New System.Drawing.Size(96, 20)
        Me.text_2.TabIndex = 1
        Me.text_2.Tag = "2"
        '
        'LabelEx50
        '
        Me.LabelEx50.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx50.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx50.Location = New System.Drawing.Point(71, 77)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx50.TabIndex = 74767
        Me.LabelEx50.Text = "%:"
        Me.LabelEx50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx59
        '
        Me.LabelEx59.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx59.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx59.Location = New System.Drawing.Point(156, 77)
        Me.LabelEx59.Name = "LabelEx59"
        Me.LabelEx59.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx59.TabIndex = 74783
        Me.LabelEx59.Text = "€"
        Me.LabelEx59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx60
        '
        Me.LabelEx60.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx60.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx60.Location = New System.Drawing.Point(156, 101)
        Me.LabelEx60.Name = "LabelEx60"
        Me.LabelEx60.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx60.TabIndex = 74782
        Me.LabelEx60.Text = "€"
        Me.LabelEx60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx61
        '
        Me.LabelEx61.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx61.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx61.Location = New System.Drawing.Point(156, 30)
        Me.LabelEx61.Name = "LabelEx61"
        Me.LabelEx61.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx61.TabIndex = 74781
        Me.LabelEx61.Text = "€"
        Me.LabelEx61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx62
        '
        Me.LabelEx62.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx62.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx62.Location = New System.Drawing.Point(156, 54)
        Me.LabelEx62.Name = "LabelEx62"
        Me.LabelEx62.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx62.TabIndex = 74780
        Me.LabelEx62.Text = "€"
        Me.LabelEx62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx58
        '
        Me.LabelEx58.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx58.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx58.Location = New System.Drawing.Point(155, 143)
        Me.LabelEx58.Name = "LabelEx58"
        Me.LabelEx58.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx58.TabIndex = 74780
        Me.LabelEx58.Text = "€"
        Me.LabelEx58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx63
        '
        Me.LabelEx63.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx63.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx63.Location = New System.Drawing.Point(155, 123)
        Me.LabelEx63.Name = "LabelEx63"
        Me.LabelEx63.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx63.TabIndex = 74781
        Me.LabelEx63.Text = "€"
        Me.LabelEx63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx64
        '
        Me.LabelEx64.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx64.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx64.Location = New System.Drawing.Point(155, 230)
        Me.LabelEx64.Name = "LabelEx64"
        Me.LabelEx64.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx64.TabIndex = 74782
        Me.LabelEx64.Text = "€"
        Me.LabelEx64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx65
        '
        Me.LabelEx65.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx65.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx65.Location = New System.Drawing.Point(155, 166)
        Me.LabelEx65.Name = "LabelEx65"
        Me.LabelEx65.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx65.TabIndex = 74783
        Me.LabelEx65.Text = "€"
        Me.LabelEx65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx71
        '
        Me.LabelEx71.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx71.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx71.Location = New System.Drawing.Point(155, 188)
        Me.LabelEx71.Name = "LabelEx71"
        Me.LabelEx71.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx71.TabIndex = 74796
        Me.LabelEx71.Text = "€"
        Me.LabelEx71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'text_30
        '
        Me.text_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_30.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_30.CbBuscarEntidad = Nothing
        Me.text_30.CbBuscarPosicion = 0
        Me.text_30.CbDecimals = CType(2, Byte)
        Me.text_30.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_30.CbEsRequerido = False
        Me.text_30.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_30.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_30.CbUserValues = Nothing
        Me.text_30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_30.ForeColor = System.Drawing.Color.Red
        Me.text_30.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_30.Location = New System.Drawing.Point(91, 186)
        Me.text_30.Name = "text_30"
        Me.text_30.ReadOnly = True
        Me.text_30.Size = New System.Drawing.Size(63, 20)
        Me.text_30.TabIndex = 74795
        Me.text_30.Tag = "30"
        Me.text_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx72
        '
        Me.LabelEx72.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx72.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx72.Location = New System.Drawing.Point(3, 188)
        Me.LabelEx72.Name = "LabelEx72"
        Me.LabelEx72.Size = New System.Drawing.Size(83, 13)
        Me.LabelEx72.TabIndex = 74794
        Me.LabelEx72.Text = "IRPF"
        Me.LabelEx72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx66
        '
        Me.LabelEx66.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx66.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx66.Location = New System.Drawing.Point(72, 52)
        Me.LabelEx66.Name = "LabelEx66"
        Me.LabelEx66.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx66.TabIndex = 74767
        Me.LabelEx66.Text = "%:"
        Me.LabelEx66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx67
        '
        Me.LabelEx67.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx67.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx67.Location = New System.Drawing.Point(72, 170)
        Me.LabelEx67.Name = "LabelEx67"
        Me.LabelEx67.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx67.TabIndex = 74767
        Me.LabelEx67.Text = "%:"
        Me.LabelEx67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx68
        '
        Me.LabelEx68.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx68.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx68.Location = New System.Drawing.Point(72, 191)
        Me.LabelEx68.Name = "LabelEx68"
        Me.LabelEx68.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx68.TabIndex = 74767
        Me.LabelEx68.Text = "%:"
        Me.LabelEx68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx69
        '
        Me.LabelEx69.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx69.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx69.Location = New System.Drawing.Point(72, 168)
        Me.LabelEx69.Name = "LabelEx69"
        Me.LabelEx69.Size = New System.Drawing.Size(19, 13)
        Me.LabelEx69.TabIndex = 74767
        Me.LabelEx69.Text = "%:"
        Me.LabelEx69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'text_31
        '
        Me.text_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_31.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_31.CbBuscarEntidad = Nothing
        Me.text_31.CbBuscarPosicion = 0
        Me.text_31.CbDecimals = CType(2, Byte)
        Me.text_31.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_31.CbEsRequerido = False
        Me.text_31.CbFormat = CLPTextBox.tbFormats.NUMERICO_ENTERO
        Me.text_31.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_31.CbUserValues = Nothing
        Me.text_31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_31.ForeColor = System.Drawing.Color.Red
        Me.text_31.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_31.Location = New System.Drawing.Point(91, 207)
        Me.text_31.Name = "text_31"
        Me.text_31.ReadOnly = True
        Me.text_31.Size = New System.Drawing.Size(63, 20)
        Me.text_31.TabIndex = 74795
        Me.text_31.Tag = "31"
        Me.text_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx70
        '
        Me.LabelEx70.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx70.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx70.Location = New System.Drawing.Point(154, 209)
        Me.LabelEx70.Name = "LabelEx70"
        Me.LabelEx70.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx70.TabIndex = 74796
        Me.LabelEx70.Text = "€"
        Me.LabelEx70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx73
        '
        Me.LabelEx73.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx73.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx73.Location = New System.Drawing.Point(24, 212)
        Me.LabelEx73.Name = "LabelEx73"
        Me.LabelEx73.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx73.TabIndex = 10362
        Me.LabelEx73.Text = "SubTotal : "
        Me.LabelEx73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(2, 25)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(167, 227)
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(173, 349)
        Me.ShapeContainer2.TabIndex = 74799
        Me.ShapeContainer2.TabStop = False
        '
        'text_32
        '
        Me.text_32.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text_32.Location = New System.Drawing.Point(6, 2)
        Me.text_32.Name = "text_32"
        Me.text_32.Size = New System.Drawing.Size(162, 23)
        Me.text_32.TabIndex = 5
        Me.text_32.Tag = "32"
        Me.text_32.Text = "Sin Contabilizar"
        Me.text_32.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'text_29
        '
        Me.text_29.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_29.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_29.BackColor = System.Drawing.Color.White
        Me.text_29.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_29.CbBuscarEntidad = "tipirpf"
        Me.text_29.CbBuscarPosicion = 0
        Me.text_29.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.NumerosEnteros
        Me.text_29.ContextMenuStrip = Me.CMCombo
        Me.text_29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_29.ForeColor = System.Drawing.Color.Black
        Me.text_29.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_29.FormattingEnabled = True
        Me.text_29.Location = New System.Drawing.Point(32, 185)
        Me.text_29.Name = "text_29"
        Me.text_29.Size = New System.Drawing.Size(59, 21)
        Me.text_29.TabIndex = 11
        Me.text_29.Tag = "29"
        '
        'text_33
        '
        Me.text_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_33.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_33.CbBuscarEntidad = "paciente"
        Me.text_33.CbBuscarPosicion = 0
        Me.text_33.CbDecimals = CType(2, Byte)
        Me.text_33.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_33.CbEsRequerido = False
        Me.text_33.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_33.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_33.CbUserValues = Nothing
        Me.text_33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_33.ForeColor = System.Drawing.Color.Red
        Me.text_33.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_33.Location = New System.Drawing.Point(355, 50)
        Me.text_33.Name = "text_33"
        Me.text_33.ReadOnly = True
        Me.text_33.Size = New System.Drawing.Size(348, 20)
        Me.text_33.TabIndex = 4324322
        Me.text_33.Tag = "33"
        '
        'LabelEx74
        '
        Me.LabelEx74.AutoSize = True
        Me.LabelEx74.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx74.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx74.Location = New System.Drawing.Point(351, 35)
        Me.LabelEx74.Name = "LabelEx74"
        Me.LabelEx74.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx74.TabIndex = 4324324
        Me.LabelEx74.Text = "Paciente"
        '
        'text_4
        '
        Me.text_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_4.CbBuscarEntidad = "clidomiciliofact"
        Me.text_4.CbBuscarPosicion = 0
        Me.text_4.CbDecimals = CType(2, Byte)
        Me.text_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_4.CbEsRequerido = False
        Me.text_4.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_4.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_4.CbUserValues = Nothing
        Me.text_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_4.ForeColor = System.Drawing.Color.Red
        Me.text_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_4.Location = New System.Drawing.Point(360, 50)
        Me.text_4.Name = "text_4"
        Me.text_4.ReadOnly = True
        Me.text_4.Size = New System.Drawing.Size(55, 20)
        Me.text_4.TabIndex = 4324325
        Me.text_4.Tag = "4"
        '
        'text_10
        '
        Me.text_10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_10.BackColor = System.Drawing.Color.White
        Me.text_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_10.CbBuscarEntidad = "tipestadofaventa"
        Me.text_10.CbBuscarPosicion = 0
        Me.text_10.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.NumerosEnteros
        Me.text_10.ContextMenuStrip = Me.CMCombo
        Me.text_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_10.ForeColor = System.Drawing.Color.Black
        Me.text_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_10.FormattingEnabled = True
        Me.text_10.Location = New System.Drawing.Point(384, 12)
        Me.text_10.Name = "text_10"
        Me.text_10.Size = New System.Drawing.Size(162, 21)
        Me.text_10.TabIndex = 2
        Me.text_10.Tag = "10"
        '
        'text_11
        '
        Me.text_11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.text_11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.text_11.BackColor = System.Drawing.Color.White
        Me.text_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_11.CbBuscarEntidad = "tipformapago"
        Me.text_11.CbBuscarPosicion = 0
        Me.text_11.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.NumerosEnteros
        Me.text_11.ContextMenuStrip = Me.CMCombo
        Me.text_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.text_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_11.ForeColor = System.Drawing.Color.Black
        Me.text_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_11.FormattingEnabled = True
        Me.text_11.Location = New System.Drawing.Point(583, 86)
        Me.text_11.Name = "text_11"
        Me.text_11.Size = New System.Drawing.Size(123, 21)
        Me.text_11.TabIndex = 3
        Me.text_11.Tag = "11"
        '
        'text_36
        '
        Me.text_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_36.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_36.CbBuscarEntidad = "CfgContador"
        Me.text_36.CbBuscarPosicion = 1
        Me.text_36.CbDecimals = CType(2, Byte)
        Me.text_36.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_36.CbEsRequerido = False
        Me.text_36.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_36.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.text_36.CbUserValues = Nothing
        Me.text_36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_36.ForeColor = System.Drawing.Color.Red
        Me.text_36.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_36.Location = New System.Drawing.Point(157, 13)
        Me.text_36.Name = "text_36"
        Me.text_36.ReadOnly = True
        Me.text_36.Size = New System.Drawing.Size(120, 20)
        Me.text_36.TabIndex = 4324254
        '
        'text_35
        '
        Me.text_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_35.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_35.CbBuscarEntidad = "entfacturable"
        Me.text_35.CbBuscarPosicion = 1
        Me.text_35.CbDecimals = CType(2, Byte)
        Me.text_35.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_35.CbEsRequerido = False
        Me.text_35.CbFormat = CLPTextBox.tbFormats.GENERICO
        Me.text_35.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
    End Sub

End Class
