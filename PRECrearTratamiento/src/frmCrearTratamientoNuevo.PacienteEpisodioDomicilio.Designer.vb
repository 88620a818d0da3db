Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmbIVA
        '
        Me.cmbIVA.Tag = "22"
        '
        'LabelEx16
        '
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(571, 7)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(27, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx16, Nothing)
        Me.LabelEx16.TabIndex = 423423494
        Me.LabelEx16.Text = "IVA :"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(390, 9)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(58, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx10, Nothing)
        Me.LabelEx10.TabIndex = 423423492
        Me.LabelEx10.Text = "Contacto"
        '
        'txtNuevoRazonSoc
        '
        Me.txtNuevoRazonSoc.BackColor = System.Drawing.Color.White
        Me.txtNuevoRazonSoc.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNuevoRazonSoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNuevoRazonSoc.CbBuscarEntidad = "Cliente"
        Me.txtNuevoRazonSoc.CbBuscarPosicion = 2
        Me.txtNuevoRazonSoc.CbDecimals = CType(2, Byte)
        Me.txtNuevoRazonSoc.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNuevoRazonSoc.CbEsRequerido = False
        Me.txtNuevoRazonSoc.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtNuevoRazonSoc.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtNuevoRazonSoc.CbUserValues = Nothing
        Me.txtNuevoRazonSoc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNuevoRazonSoc.ForeColor = System.Drawing.Color.Black
        Me.txtNuevoRazonSoc.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNuevoRazonSoc.Location = New System.Drawing.Point(11, 25)
        Me.txtNuevoRazonSoc.Name = "txtNuevoRazonSoc"
        Me.txtNuevoRazonSoc.Size = New System.Drawing.Size(377, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNuevoRazonSoc, Nothing)
        Me.txtNuevoRazonSoc.TabIndex = 16
        Me.txtNuevoRazonSoc.Tag = "9"
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(8, 9)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(78, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx9, Nothing)
        Me.LabelEx9.TabIndex = 423423485
        Me.LabelEx9.Text = "Razon Social"
        '
        'btnCancelarCobro
        '
        Me.btnCancelarCobro.Location = New System.Drawing.Point(940, 294)
        Me.btnCancelarCobro.Name = "btnCancelarCobro"
        Me.btnCancelarCobro.Size = New System.Drawing.Size(71, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnCancelarCobro, Nothing)
        Me.btnCancelarCobro.TabIndex = 423423484
        Me.btnCancelarCobro.Values.Text = "Cancelar"
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.txtLetra)
        Me.UiTabPage1.Controls.Add(Me.LabelEx14)
        Me.UiTabPage1.Controls.Add(Me.cmbTipIdentificador)
        Me.UiTabPage1.Controls.Add(Me.LabelEx35)
        Me.UiTabPage1.Controls.Add(Me.LabelEx34)
        Me.UiTabPage1.Controls.Add(Me.LabelEx11)
        Me.UiTabPage1.Controls.Add(Me.LabelEx33)
        Me.UiTabPage1.Controls.Add(Me.LabelEx32)
        Me.UiTabPage1.Controls.Add(Me.LabelEx8)
        Me.UiTabPage1.Controls.Add(Me.LabelEx12)
        Me.UiTabPage1.Controls.Add(Me.txtCIP)
        Me.UiTabPage1.Controls.Add(Me.txtSS)
        Me.UiTabPage1.Controls.Add(Me.txtApe2Paciente)
        Me.UiTabPage1.Controls.Add(Me.txtApe1Paciente)
        Me.UiTabPage1.Controls.Add(Me.txtNomPaciente)
        Me.UiTabPage1.Controls.Add(Me.txtNumIdentific)
        Me.UiTabPage1.Key = "paciente"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(868, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage1, Nothing)
        Me.UiTabPage1.TabIndex = 21
        Me.UiTabPage1.Text = "Paciente"
        '
        'txtLetra
        '
        Me.txtLetra.BackColor = System.Drawing.Color.White
        Me.txtLetra.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtLetra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLetra.CbBuscarEntidad = "Cliente"
        Me.txtLetra.CbBuscarPosicion = 2
        Me.txtLetra.CbDecimals = CType(2, Byte)
        Me.txtLetra.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLetra.CbEsRequerido = False
        Me.txtLetra.CbFormat = CLPTextBox.tbFormats.Letras
        Me.txtLetra.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtLetra.CbUserValues = Nothing
        Me.txtLetra.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtLetra.ForeColor = System.Drawing.Color.Black
        Me.txtLetra.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtLetra.Location = New System.Drawing.Point(755, 23)
        Me.txtLetra.MaxLength = 1
        Me.txtLetra.Name = "txtLetra"
        Me.txtLetra.Size = New System.Drawing.Size(29, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtLetra, Nothing)
        Me.txtLetra.TabIndex = 24
        Me.txtLetra.Tag = "9"
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(558, 8)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(80, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx14, Nothing)
        Me.LabelEx14.TabIndex = 4324462
        Me.LabelEx14.Text = "Identificador"
        '
        'cmbTipIdentificador
        '
        Me.cmbTipIdentificador.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipIdentificador.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipIdentificador.BackColor = System.Drawing.Color.White
        Me.cmbTipIdentificador.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipIdentificador.CbBuscarEntidad = "tipidentificacion"
        Me.cmbTipIdentificador.CbBuscarPosicion = 0
        Me.cmbTipIdentificador.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Mayusculas
        Me.cmbTipIdentificador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipIdentificador.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipIdentificador.ForeColor = System.Drawing.Color.Black
        Me.cmbTipIdentificador.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipIdentificador.FormattingEnabled = True
        Me.cmbTipIdentificador.Location = New System.Drawing.Point(560, 22)
        Me.cmbTipIdentificador.Name = "cmbTipIdentificador"
        Me.cmbTipIdentificador.Size = New System.Drawing.Size(103, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipIdentificador, Nothing)
        Me.cmbTipIdentificador.TabIndex = 22
        Me.cmbTipIdentificador.Tag = "21"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(120, 55)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(35, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx35, Nothing)
        Me.LabelEx35.TabIndex = 4324460
        Me.LabelEx35.Text = "C.I.P."
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(1, 55)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(83, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx34, Nothing)
        Me.LabelEx34.TabIndex = 4324460
        Me.LabelEx34.Text = "Nº Seg. Social"
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(372, 8)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(62, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx11, Nothing)
        Me.LabelEx11.TabIndex = 4324460
        Me.LabelEx11.Text = "Apellido 2"
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(186, 8)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(62, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx33, Nothing)
        Me.LabelEx33.TabIndex = 4324460
        Me.LabelEx33.Text = "Apellido 1"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(0, 8)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(51, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx32, Nothing)
        Me.LabelEx32.TabIndex = 4324460
        Me.LabelEx32.Text = "Nombre"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(752, 7)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(37, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx8, Nothing)
        Me.LabelEx8.TabIndex = 4324460
        Me.LabelEx8.Text = "Letra"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(665, 8)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(51, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx12, Nothing)
        Me.LabelEx12.TabIndex = 4324460
        Me.LabelEx12.Text = "Número"
        '
        'txtCIP
        '
        Me.txtCIP.BackColor = System.Drawing.Color.White
        Me.txtCIP.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCIP.CbBuscarEntidad = "Cliente"
        Me.txtCIP.CbBuscarPosicion = 2
        Me.txtCIP.CbDecimals = CType(2, Byte)
        Me.txtCIP.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtCIP.CbEsRequerido = False
        Me.txtCIP.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtCIP.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtCIP.CbUserValues = Nothing
        Me.txtCIP.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCIP.ForeColor = System.Drawing.Color.Black
        Me.txtCIP.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtCIP.Location = New System.Drawing.Point(122, 70)
        Me.txtCIP.Name = "txtCIP"
        Me.txtCIP.Size = New System.Drawing.Size(111, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtCIP, Nothing)
        Me.txtCIP.TabIndex = 26
        Me.txtCIP.Tag = "9"
        '
        'txtSS
        '
        Me.txtSS.BackColor = System.Drawing.Color.White
        Me.txtSS.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSS.CbBuscarEntidad = "Cliente"
        Me.txtSS.CbBuscarPosicion = 2
        Me.txtSS.CbDecimals = CType(2, Byte)
        Me.txtSS.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSS.CbEsRequerido = False
        Me.txtSS.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtSS.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtSS.CbUserValues = Nothing
        Me.txtSS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSS.ForeColor = System.Drawing.Color.Black
        Me.txtSS.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtSS.Location = New System.Drawing.Point(3, 70)
        Me.txtSS.Name = "txtSS"
        Me.txtSS.Size = New System.Drawing.Size(113, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtSS, Nothing)
        Me.txtSS.TabIndex = 25
        Me.txtSS.Tag = "9"
        '
        'txtApe2Paciente
        '
        Me.txtApe2Paciente.BackColor = System.Drawing.Color.White
        Me.txtApe2Paciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtApe2Paciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtApe2Paciente.CbBuscarEntidad = "Cliente"
        Me.txtApe2Paciente.CbBuscarPosicion = 2
        Me.txtApe2Paciente.CbDecimals = CType(2, Byte)
        Me.txtApe2Paciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtApe2Paciente.CbEsRequerido = False
        Me.txtApe2Paciente.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtApe2Paciente.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtApe2Paciente.CbUserValues = Nothing
        Me.txtApe2Paciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtApe2Paciente.ForeColor = System.Drawing.Color.Black
        Me.txtApe2Paciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtApe2Paciente.Location = New System.Drawing.Point(374, 23)
        Me.txtApe2Paciente.Name = "txtApe2Paciente"
        Me.txtApe2Paciente.Size = New System.Drawing.Size(180, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtApe2Paciente, Nothing)
        Me.txtApe2Paciente.TabIndex = 21
        Me.txtApe2Paciente.Tag = "9"
        '
        'txtApe1Paciente
        '
        Me.txtApe1Paciente.BackColor = System.Drawing.Color.White
        Me.txtApe1Paciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtApe1Paciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtApe1Paciente.CbBuscarEntidad = "Cliente"
        Me.txtApe1Paciente.CbBuscarPosicion = 2
        Me.txtApe1Paciente.CbDecimals = CType(2, Byte)
        Me.txtApe1Paciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtApe1Paciente.CbEsRequerido = False
        Me.txtApe1Paciente.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtApe1Paciente.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtApe1Paciente.CbUserValues = Nothing
        Me.txtApe1Paciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtApe1Paciente.ForeColor = System.Drawing.Color.Black
        Me.txtApe1Paciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtApe1Paciente.Location = New System.Drawing.Point(188, 23)
        Me.txtApe1Paciente.Name = "txtApe1Paciente"
        Me.txtApe1Paciente.Size = New System.Drawing.Size(180, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtApe1Paciente, Nothing)
        Me.txtApe1Paciente.TabIndex = 20
        Me.txtApe1Paciente.Tag = "9"
        '
        'txtNomPaciente
        '
        Me.txtNomPaciente.BackColor = System.Drawing.Color.White
        Me.txtNomPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNomPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomPaciente.CbBuscarEntidad = "Cliente"
        Me.txtNomPaciente.CbBuscarPosicion = 2
        Me.txtNomPaciente.CbDecimals = CType(2, Byte)
        Me.txtNomPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNomPaciente.CbEsRequerido = False
        Me.txtNomPaciente.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtNomPaciente.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtNomPaciente.CbUserValues = Nothing
        Me.txtNomPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNomPaciente.ForeColor = System.Drawing.Color.Black
        Me.txtNomPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNomPaciente.Location = New System.Drawing.Point(2, 23)
        Me.txtNomPaciente.Name = "txtNomPaciente"
        Me.txtNomPaciente.Size = New System.Drawing.Size(180, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNomPaciente, Nothing)
        Me.txtNomPaciente.TabIndex = 19
        Me.txtNomPaciente.Tag = "9"
        '
        'txtNumIdentific
        '
        Me.txtNumIdentific.BackColor = System.Drawing.Color.White
        Me.txtNumIdentific.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumIdentific.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumIdentific.CbBuscarEntidad = "Cliente"
        Me.txtNumIdentific.CbBuscarPosicion = 2
        Me.txtNumIdentific.CbDecimals = CType(2, Byte)
        Me.txtNumIdentific.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumIdentific.CbEsRequerido = False
        Me.txtNumIdentific.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtNumIdentific.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtNumIdentific.CbUserValues = Nothing
        Me.txtNumIdentific.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumIdentific.ForeColor = System.Drawing.Color.Black
        Me.txtNumIdentific.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumIdentific.Location = New System.Drawing.Point(669, 23)
        Me.txtNumIdentific.Name = "txtNumIdentific"
        Me.txtNumIdentific.Size = New System.Drawing.Size(80, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumIdentific, Nothing)
        Me.txtNumIdentific.TabIndex = 23
        Me.txtNumIdentific.Tag = "9"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.chkCronico)
        Me.UiTabPage3.Controls.Add(Me.txtDesEpisodio)
        Me.UiTabPage3.Controls.Add(Me.LabelEx39)
        Me.UiTabPage3.Controls.Add(Me.LabelEx37)
        Me.UiTabPage3.Controls.Add(Me.LabelEx38)
        Me.UiTabPage3.Controls.Add(Me.dtFecFinEpisodio)
        Me.UiTabPage3.Controls.Add(Me.dtFecIniEpisodio)
        Me.UiTabPage3.Key = "episodio"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(868, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage3, Nothing)
        Me.UiTabPage3.TabIndex = 8888889
        Me.UiTabPage3.Text = "Episodio clinico"
        '
        'chkCronico
        '
        Me.chkCronico.AutoSize = True
        Me.chkCronico.BackColor = System.Drawing.Color.Transparent
        Me.chkCronico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCronico.Location = New System.Drawing.Point(667, 29)
        Me.chkCronico.Name = "chkCronico"
        Me.chkCronico.Size = New System.Drawing.Size(68, 17)
        Me.ToolTipController1.SetSuperTip(Me.chkCronico, Nothing)
        Me.chkCronico.TabIndex = 423423535
        Me.chkCronico.Text = "Crónico"
        Me.chkCronico.UseVisualStyleBackColor = False
        '
        'txtDesEpisodio
        '
        Me.txtDesEpisodio.BackColor = System.Drawing.Color.White
        Me.txtDesEpisodio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDesEpisodio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDesEpisodio.CbBuscarEntidad = Nothing
        Me.txtDesEpisodio.CbBuscarPosicion = 0
        Me.txtDesEpisodio.CbDecimals = CType(2, Byte)
        Me.txtDesEpisodio.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDesEpisodio.CbEsRequerido = False
        Me.txtDesEpisodio.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtDesEpisodio.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtDesEpisodio.CbUserValues = Nothing
        Me.txtDesEpisodio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesEpisodio.ForeColor = System.Drawing.Color.Black
        Me.txtDesEpisodio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtDesEpisodio.Location = New System.Drawing.Point(8, 28)
        Me.txtDesEpisodio.MaxLength = 4000
        Me.txtDesEpisodio.Multiline = True
        Me.txtDesEpisodio.Name = "txtDesEpisodio"
        Me.txtDesEpisodio.Size = New System.Drawing.Size(436, 51)
        Me.ToolTipController1.SetSuperTip(Me.txtDesEpisodio, Nothing)
        Me.txtDesEpisodio.TabIndex = 423423533
        Me.txtDesEpisodio.Tag = "1"
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(8, 12)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(53, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx39, Nothing)
        Me.LabelEx39.TabIndex = 423423534
        Me.LabelEx39.Text = "Episodio"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(551, 14)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx37, Nothing)
        Me.LabelEx37.TabIndex = 423423531
        Me.LabelEx37.Text = "Fecha fin"
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(448, 14)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(72, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx38, Nothing)
        Me.LabelEx38.TabIndex = 423423532
        Me.LabelEx38.Text = "Fecha inicio"
        '
        'dtFecFinEpisodio
        '
        Me.dtFecFinEpisodio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFinEpisodio.Checked = False
        Me.dtFecFinEpisodio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFinEpisodio.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFinEpisodio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFinEpisodio.Location = New System.Drawing.Point(553, 28)
        Me.dtFecFinEpisodio.Name = "dtFecFinEpisodio"
        Me.dtFecFinEpisodio.ShowCheckBox = True
        Me.dtFecFinEpisodio.Size = New System.Drawing.Size(106, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecFinEpisodio, Nothing)
        Me.dtFecFinEpisodio.TabIndex = 423423529
        Me.dtFecFinEpisodio.Tag = "2"
        '
        'dtFecIniEpisodio
        '
        Me.dtFecIniEpisodio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecIniEpisodio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecIniEpisodio.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecIniEpisodio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecIniEpisodio.Location = New System.Drawing.Point(450, 28)
        Me.dtFecIniEpisodio.Name = "dtFecIniEpisodio"
        Me.dtFecIniEpisodio.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecIniEpisodio, Nothing)
        Me.dtFecIniEpisodio.TabIndex = 423423530
        Me.dtFecIniEpisodio.Tag = "2"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.chkPredeterminado)
        Me.UiTabPage4.Controls.Add(Me.txtCP)
        Me.UiTabPage4.Controls.Add(Me.LabelEx47)
        Me.UiTabPage4.Controls.Add(Me.txtPoblacion)
        Me.UiTabPage4.Controls.Add(Me.LabelEx46)
        Me.UiTabPage4.Controls.Add(Me.txtDomicilio)
        Me.UiTabPage4.Controls.Add(Me.LabelEx45)
        Me.UiTabPage4.Controls.Add(Me.LabelEx43)
        Me.UiTabPage4.Controls.Add(Me.cmbTipProvinciaDom)
        Me.UiTabPage4.Controls.Add(Me.cmbTipDomicilio)
        Me.UiTabPage4.Controls.Add(Me.LabelEx42)
        Me.UiTabPage4.Key = "domicilio"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(868, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage4, Nothing)
        Me.UiTabPage4.TabIndex = 8888890
        Me.UiTabPage4.Tag = ""
        Me.UiTabPage4.Text = "Domicilio"
        '
        'chkPredeterminado
        '
        Me.chkPredeterminado.AutoSize = True
        Me.chkPredeterminado.BackColor = System.Drawing.Color.Transparent
        Me.chkPredeterminado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPredeterminado.Location = New System.Drawing.Point(5, 65)
        Me.chkPredeterminado.Name = "chkPredeterminado"
        Me.chkPredeterminado.Size = New System.Drawing.Size(118, 17)
        Me.ToolTipController1.SetSuperTip(Me.chkPredeterminado, Nothing)
        Me.chkPredeterminado.TabIndex = 25
        Me.chkPredeterminado.Text = "Predeterminado"
        Me.chkPredeterminado.UseVisualStyleBackColor = False
        '
        'txtCP
        '
        Me.txtCP.BackColor = System.Drawing.Color.White
        Me.txtCP.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCP.CbBuscarEntidad = Nothing
        Me.txtCP.CbBuscarPosicion = 0
        Me.txtCP.CbDecimals = CType(2, Byte)
        Me.txtCP.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtCP.CbEsRequerido = False
        Me.txtCP.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtCP.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtCP.CbUserValues = Nothing
        Me.txtCP.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCP.ForeColor = System.Drawing.Color.Black
        Me.txtCP.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtCP.Location = New System.Drawing.Point(393, 30)
        Me.txtCP.MaxLength = 50
        Me.txtCP.Name = "txtCP"
        Me.txtCP.Size = New System.Drawing.Size(53, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtCP, Nothing)
        Me.txtCP.TabIndex = 22
        Me.txtCP.Tag = "1"
        '
        'LabelEx47
        '
        Me.LabelEx47.AutoSize = True
        Me.LabelEx47.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx47.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx47.Location = New System.Drawing.Point(392, 15)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.Size = New System.Drawing.Size(27, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx47, Nothing)
        Me.LabelEx47.TabIndex = 423423538
        Me.LabelEx47.Text = "C.P."
        '
        'txtPoblacion
        '
        Me.txtPoblacion.BackColor = System.Drawing.Color.White
        Me.txtPoblacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPoblacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPoblacion.CbBuscarEntidad = Nothing
        Me.txtPoblacion.CbBuscarPosicion = 0
        Me.txtPoblacion.CbDecimals = CType(2, Byte)
        Me.txtPoblacion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPoblacion.CbEsRequerido = False
        Me.txtPoblacion.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtPoblacion.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtPoblacion.CbUserValues = Nothing
        Me.txtPoblacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPoblacion.ForeColor = System.Drawing.Color.Black
        Me.txtPoblacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPoblacion.Location = New System.Drawing.Point(265, 30)
        Me.txtPoblacion.MaxLength = 50
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(122, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtPoblacion, Nothing)
        Me.txtPoblacion.TabIndex = 21
        Me.txtPoblacion.Tag = "1"
        '
        'LabelEx46
        '
        Me.LabelEx46.AutoSize = True
        Me.LabelEx46.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx46.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx46.Location = New System.Drawing.Point(264, 15)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.Size = New System.Drawing.Size(61, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx46, Nothing)
        Me.LabelEx46.TabIndex = 423423538
        Me.LabelEx46.Text = "Población"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.BackColor = System.Drawing.Color.White
        Me.txtDomicilio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDomicilio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDomicilio.CbBuscarEntidad = Nothing
        Me.txtDomicilio.CbBuscarPosicion = 0
        Me.txtDomicilio.CbDecimals = CType(2, Byte)
        Me.txtDomicilio.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDomicilio.CbEsRequerido = False
        Me.txtDomicilio.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtDomicilio.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtDomicilio.CbUserValues = Nothing
        Me.txtDomicilio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDomicilio.ForeColor = System.Drawing.Color.Black
        Me.txtDomicilio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtDomicilio.Location = New System.Drawing.Point(3, 30)
        Me.txtDomicilio.MaxLength = 50
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(256, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtDomicilio, Nothing)
        Me.txtDomicilio.TabIndex = 20
        Me.txtDomicilio.Tag = "1"
        '
        'LabelEx45
        '
        Me.LabelEx45.AutoSize = True
        Me.LabelEx45.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx45.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx45.Location = New System.Drawing.Point(2, 15)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.Size = New System.Drawing.Size(58, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx45, Nothing)
        Me.LabelEx45.TabIndex = 423423538
        Me.LabelEx45.Text = "Domicilio"
        '
        'LabelEx43
        '
        Me.LabelEx43.AutoSize = True
        Me.LabelEx43.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx43.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx43.Location = New System.Drawing.Point(453, 15)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.Size = New System.Drawing.Size(59, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx43, Nothing)
        Me.LabelEx43.TabIndex = 423423536
        Me.LabelEx43.Text = "Provincia"
        '
        'cmbTipProvinciaDom
        '
        Me.cmbTipProvinciaDom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipProvinciaDom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipProvinciaDom.BackColor = System.Drawing.Color.White
        Me.cmbTipProvinciaDom.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipProvinciaDom.CbBuscarEntidad = "tipprovincia"
        Me.cmbTipProvinciaDom.CbBuscarPosicion = 0
        Me.cmbTipProvinciaDom.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Mayusculas
        Me.cmbTipProvinciaDom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipProvinciaDom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipProvinciaDom.ForeColor = System.Drawing.Color.Black
        Me.cmbTipProvinciaDom.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipProvinciaDom.FormattingEnabled = True
        Me.cmbTipProvinciaDom.Location = New System.Drawing.Point(455, 29)
        Me.cmbTipProvinciaDom.Name = "cmbTipProvinciaDom"
        Me.cmbTipProvinciaDom.Size = New System.Drawing.Size(176, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipProvinciaDom, Nothing)
        Me.cmbTipProvinciaDom.TabIndex = 23
        Me.cmbTipProvinciaDom.Tag = "21"
        '
        'cmbTipDomicilio
        '
        Me.cmbTipDomicilio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipDomicilio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipDomicilio.BackColor = System.Drawing.Color.White
        Me.cmbTipDomicilio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipDomicilio.CbBuscarEntidad = "tipdomicilio"
        Me.cmbTipDomicilio.CbBuscarPosicion = 0
        Me.cmbTipDomicilio.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Mayusculas
        Me.cmbTipDomicilio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipDomicilio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipDomicilio.ForeColor = System.Drawing.Color.Black
        Me.cmbTipDomicilio.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipDomicilio.FormattingEnabled = True
        Me.cmbTipDomicilio.Location = New System.Drawing.Point(637, 29)
        Me.cmbTipDomicilio.Name = "cmbTipDomicilio"
        Me.cmbTipDomicilio.Size = New System.Drawing.Size(112, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipDomicilio, Nothing)
        Me.cmbTipDomicilio.TabIndex = 24
        Me.cmbTipDomicilio.Tag = "22"
        '
        'LabelEx42
        '
        Me.LabelEx42.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx42.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx42.Location = New System.Drawing.Point(634, 13)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.Size = New System.Drawing.Size(84, 15)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx42, Nothing)
        Me.LabelEx42.TabIndex = 423423496
        Me.LabelEx42.Text = "Tipo domicilio"
        Me.LabelEx42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.txtObservacionesContacto)
        Me.UiTabPage5.Controls.Add(Me.LabelEx50)
        Me.UiTabPage5.Controls.Add(Me.txtContacto)
        Me.UiTabPage5.Controls.Add(Me.LabelEx48)
        Me.UiTabPage5.Controls.Add(Me.LabelEx49)
        Me.UiTabPage5.Controls.Add(Me.cmbTipContacto)
        Me.UiTabPage5.Key = "contacto"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(868, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage5, Nothing)
        Me.UiTabPage5.TabIndex = 8888891
        Me.UiTabPage5.Text = "Forma de contacto"
        '
        'txtObservacionesContacto
        '
        Me.txtObservacionesContacto.BackColor = System.Drawing.Color.White
        Me.txtObservacionesContacto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtObservacionesContacto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservacionesContacto.CbBuscarEntidad = Nothing
        Me.txtObservacionesContacto.CbBuscarPosicion = 0
        Me.txtObservacionesContacto.CbDecimals = CType(2, Byte)
        Me.txtObservacionesContacto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtObservacionesContacto.CbEsRequerido = False
        Me.txtObservacionesContacto.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtObservacionesContacto.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtObservacionesContacto.CbUserValues = Nothing
        Me.txtObservacionesContacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservacionesContacto.ForeColor = System.Drawing.Color.Black
        Me.txtObservacionesContacto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtObservacionesContacto.Location = New System.Drawing.Point(5, 58)
        Me.txtObservacionesContacto.MaxLength = 50
        Me.txtObservacionesContacto.Multiline = True
    End Sub

End Class
