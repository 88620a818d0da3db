Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamiento))
        '
        'LabelEx39
        '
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
        Me.UiTabPage4.Size = New System.Drawing.Size(1201, 113)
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
        Me.txtCP.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtCP.CbTipoTexto = CLPTextBox.TipTexto.Normal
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
        Me.txtPoblacion.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtPoblacion.CbTipoTexto = CLPTextBox.TipTexto.Normal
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
        Me.txtDomicilio.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtDomicilio.CbTipoTexto = CLPTextBox.TipTexto.Normal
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
        Me.cmbTipProvinciaDom.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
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
        Me.cmbTipDomicilio.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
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
        Me.UiTabPage5.Size = New System.Drawing.Size(1201, 113)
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
        Me.txtObservacionesContacto.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtObservacionesContacto.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtObservacionesContacto.CbUserValues = Nothing
        Me.txtObservacionesContacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservacionesContacto.ForeColor = System.Drawing.Color.Black
        Me.txtObservacionesContacto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtObservacionesContacto.Location = New System.Drawing.Point(5, 58)
        Me.txtObservacionesContacto.MaxLength = 50
        Me.txtObservacionesContacto.Multiline = True
        Me.txtObservacionesContacto.Name = "txtObservacionesContacto"
        Me.txtObservacionesContacto.Size = New System.Drawing.Size(509, 46)
        Me.ToolTipController1.SetSuperTip(Me.txtObservacionesContacto, Nothing)
        Me.txtObservacionesContacto.TabIndex = 28
        Me.txtObservacionesContacto.Tag = "1"
        '
        'LabelEx50
        '
        Me.LabelEx50.AutoSize = True
        Me.LabelEx50.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx50.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx50.Location = New System.Drawing.Point(5, 42)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.Size = New System.Drawing.Size(90, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx50, Nothing)
        Me.LabelEx50.TabIndex = 423423545
        Me.LabelEx50.Text = "Observaciones"
        '
        'txtContacto
        '
        Me.txtContacto.BackColor = System.Drawing.Color.White
        Me.txtContacto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtContacto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContacto.CbBuscarEntidad = Nothing
        Me.txtContacto.CbBuscarPosicion = 0
        Me.txtContacto.CbDecimals = CType(2, Byte)
        Me.txtContacto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtContacto.CbEsRequerido = False
        Me.txtContacto.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtContacto.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtContacto.CbUserValues = Nothing
        Me.txtContacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtContacto.ForeColor = System.Drawing.Color.Black
        Me.txtContacto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtContacto.Location = New System.Drawing.Point(195, 20)
        Me.txtContacto.MaxLength = 50
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Size = New System.Drawing.Size(155, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtContacto, Nothing)
        Me.txtContacto.TabIndex = 27
        Me.txtContacto.Tag = "1"
        '
        'LabelEx48
        '
        Me.LabelEx48.AutoSize = True
        Me.LabelEx48.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx48.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx48.Location = New System.Drawing.Point(194, 5)
        Me.LabelEx48.Name = "LabelEx48"
        Me.LabelEx48.Size = New System.Drawing.Size(58, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx48, Nothing)
        Me.LabelEx48.TabIndex = 423423542
        Me.LabelEx48.Text = "Contacto"
        '
        'LabelEx49
        '
        Me.LabelEx49.AutoSize = True
        Me.LabelEx49.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx49.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx49.Location = New System.Drawing.Point(4, 5)
        Me.LabelEx49.Name = "LabelEx49"
        Me.LabelEx49.Size = New System.Drawing.Size(31, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx49, Nothing)
        Me.LabelEx49.TabIndex = 423423540
        Me.LabelEx49.Text = "Tipo"
        '
        'cmbTipContacto
        '
        Me.cmbTipContacto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipContacto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipContacto.BackColor = System.Drawing.Color.White
        Me.cmbTipContacto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipContacto.CbBuscarEntidad = "tipcontacto"
        Me.cmbTipContacto.CbBuscarPosicion = 0
        Me.cmbTipContacto.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipContacto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipContacto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipContacto.ForeColor = System.Drawing.Color.Black
        Me.cmbTipContacto.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipContacto.FormattingEnabled = True
        Me.cmbTipContacto.Location = New System.Drawing.Point(6, 19)
        Me.cmbTipContacto.Name = "cmbTipContacto"
        Me.cmbTipContacto.Size = New System.Drawing.Size(176, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipContacto, Nothing)
        Me.cmbTipContacto.TabIndex = 26
        Me.cmbTipContacto.Tag = "21"
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.txtNumHCEntidad)
        Me.UiTabPage6.Controls.Add(Me.txtidPacienteEntidad)
        Me.UiTabPage6.Controls.Add(Me.LabelEx53)
        Me.UiTabPage6.Controls.Add(Me.LabelEx54)
        Me.UiTabPage6.Controls.Add(Me.dtFecFinEntidad)
        Me.UiTabPage6.Controls.Add(Me.dtFecIniEntidad)
        Me.UiTabPage6.Controls.Add(Me.LabelEx52)
        Me.UiTabPage6.Controls.Add(Me.txtNumTarjeta)
        Me.UiTabPage6.Controls.Add(Me.txtPacienteEntidad)
        Me.UiTabPage6.Controls.Add(Me.LabelEx19)
        Me.UiTabPage6.Controls.Add(Me.LabelEx20)
        Me.UiTabPage6.Controls.Add(Me.btnBuscarTodosPacientes)
        Me.UiTabPage6.Controls.Add(Me.gbPacAnexo)
        Me.UiTabPage6.Key = "vincularentidad"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(1201, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage6, Nothing)
        Me.UiTabPage6.TabIndex = 8888892
        Me.UiTabPage6.Text = "Vincular entidad"
        '
        'txtNumHCEntidad
        '
        Me.txtNumHCEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHCEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHCEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumHCEntidad.CbBuscarEntidad = "CfgContador"
        Me.txtNumHCEntidad.CbBuscarPosicion = 1
        Me.txtNumHCEntidad.CbDecimals = CType(2, Byte)
        Me.txtNumHCEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumHCEntidad.CbEsRequerido = False
        Me.txtNumHCEntidad.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtNumHCEntidad.CbTipoTexto = CLPTextBox.TipTexto.Entero
        Me.txtNumHCEntidad.CbUserValues = Nothing
        Me.txtNumHCEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumHCEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtNumHCEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumHCEntidad.Location = New System.Drawing.Point(38, 19)
        Me.txtNumHCEntidad.Name = "txtNumHCEntidad"
        Me.txtNumHCEntidad.ReadOnly = True
        Me.txtNumHCEntidad.Size = New System.Drawing.Size(47, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumHCEntidad, Nothing)
        Me.txtNumHCEntidad.TabIndex = 423423520
        Me.txtNumHCEntidad.Tag = ""
        Me.txtNumHCEntidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtidPacienteEntidad
        '
        Me.txtidPacienteEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPacienteEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPacienteEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidPacienteEntidad.CbBuscarEntidad = "CfgContador"
        Me.txtidPacienteEntidad.CbBuscarPosicion = 1
        Me.txtidPacienteEntidad.CbDecimals = CType(2, Byte)
        Me.txtidPacienteEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidPacienteEntidad.CbEsRequerido = False
        Me.txtidPacienteEntidad.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtidPacienteEntidad.CbTipoTexto = CLPTextBox.TipTexto.Entero
        Me.txtidPacienteEntidad.CbUserValues = Nothing
        Me.txtidPacienteEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidPacienteEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtidPacienteEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidPacienteEntidad.Location = New System.Drawing.Point(38, 19)
        Me.txtidPacienteEntidad.Name = "txtidPacienteEntidad"
        Me.txtidPacienteEntidad.ReadOnly = True
        Me.txtidPacienteEntidad.Size = New System.Drawing.Size(47, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtidPacienteEntidad, Nothing)
        Me.txtidPacienteEntidad.TabIndex = 423423520
        Me.txtidPacienteEntidad.Tag = ""
        Me.txtidPacienteEntidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx53
        '
        Me.LabelEx53.AutoSize = True
        Me.LabelEx53.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx53.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx53.Location = New System.Drawing.Point(599, 5)
        Me.LabelEx53.Name = "LabelEx53"
        Me.LabelEx53.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx53, Nothing)
        Me.LabelEx53.TabIndex = 423423537
        Me.LabelEx53.Text = "Fecha fin"
        '
        'LabelEx54
        '
        Me.LabelEx54.AutoSize = True
        Me.LabelEx54.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx54.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx54.Location = New System.Drawing.Point(500, 5)
        Me.LabelEx54.Name = "LabelEx54"
        Me.LabelEx54.Size = New System.Drawing.Size(72, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx54, Nothing)
        Me.LabelEx54.TabIndex = 423423538
        Me.LabelEx54.Text = "Fecha inicio"
        '
        'dtFecFinEntidad
        '
        Me.dtFecFinEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFinEntidad.Checked = False
        Me.dtFecFinEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFinEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFinEntidad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFinEntidad.Location = New System.Drawing.Point(601, 19)
        Me.dtFecFinEntidad.Name = "dtFecFinEntidad"
        Me.dtFecFinEntidad.ShowCheckBox = True
        Me.dtFecFinEntidad.Size = New System.Drawing.Size(113, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecFinEntidad, Nothing)
        Me.dtFecFinEntidad.TabIndex = 423423535
        Me.dtFecFinEntidad.Tag = "5"
        '
        'dtFecIniEntidad
        '
        Me.dtFecIniEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecIniEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecIniEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecIniEntidad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecIniEntidad.Location = New System.Drawing.Point(502, 19)
        Me.dtFecIniEntidad.Name = "dtFecIniEntidad"
        Me.dtFecIniEntidad.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecIniEntidad, Nothing)
        Me.dtFecIniEntidad.TabIndex = 423423536
        Me.dtFecIniEntidad.Tag = "4"
        '
        'LabelEx52
        '
        Me.LabelEx52.AutoSize = True
        Me.LabelEx52.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx52.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx52.Location = New System.Drawing.Point(324, 6)
        Me.LabelEx52.Name = "LabelEx52"
        Me.LabelEx52.Size = New System.Drawing.Size(65, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx52, Nothing)
        Me.LabelEx52.TabIndex = 423423534
        Me.LabelEx52.Text = "Nº Tarjeta"
        '
        'txtNumTarjeta
        '
        Me.txtNumTarjeta.BackColor = System.Drawing.Color.White
        Me.txtNumTarjeta.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumTarjeta.CbBuscarEntidad = Nothing
        Me.txtNumTarjeta.CbBuscarPosicion = 0
        Me.txtNumTarjeta.CbDecimals = CType(2, Byte)
        Me.txtNumTarjeta.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumTarjeta.CbEsRequerido = False
        Me.txtNumTarjeta.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtNumTarjeta.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtNumTarjeta.CbUserValues = Nothing
        Me.txtNumTarjeta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumTarjeta.ForeColor = System.Drawing.Color.Black
        Me.txtNumTarjeta.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumTarjeta.Location = New System.Drawing.Point(325, 19)
        Me.txtNumTarjeta.MaxLength = 50
        Me.txtNumTarjeta.Name = "txtNumTarjeta"
        Me.txtNumTarjeta.Size = New System.Drawing.Size(170, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumTarjeta, Nothing)
        Me.txtNumTarjeta.TabIndex = 423423533
        Me.txtNumTarjeta.Tag = "1"
        '
        'txtPacienteEntidad
        '
        Me.txtPacienteEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPacienteEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPacienteEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPacienteEntidad.CbBuscarEntidad = "Cliente"
        Me.txtPacienteEntidad.CbBuscarPosicion = 1
        Me.txtPacienteEntidad.CbDecimals = CType(2, Byte)
        Me.txtPacienteEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPacienteEntidad.CbEsRequerido = False
        Me.txtPacienteEntidad.CbFormat = CLPTextBox.tbFormats.NINGUNO
        Me.txtPacienteEntidad.CbTipoTexto = CLPTextBox.TipTexto.Entero
        Me.txtPacienteEntidad.CbUserValues = Nothing
        Me.txtPacienteEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPacienteEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtPacienteEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPacienteEntidad.Location = New System.Drawing.Point(90, 19)
        Me.txtPacienteEntidad.Name = "txtPacienteEntidad"
        Me.txtPacienteEntidad.ReadOnly = True
        Me.txtPacienteEntidad.Size = New System.Drawing.Size(229, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtPacienteEntidad, Nothing)
        Me.txtPacienteEntidad.TabIndex = 423423521
        Me.txtPacienteEntidad.Tag = "4"
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(36, 6)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(44, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx19, Nothing)
        Me.LabelEx19.TabIndex = 423423519
        Me.LabelEx19.Text = "Nº H.C."
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(88, 6)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(56, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx20, Nothing)
        Me.LabelEx20.TabIndex = 423423518
        Me.LabelEx20.Text = "Paciente"
        '
        'btnBuscarTodosPacientes
        '
        Me.btnBuscarTodosPacientes.Location = New System.Drawing.Point(8, 18)
        Me.btnBuscarTodosPacientes.Name = "btnBuscarTodosPacientes"
        Me.btnBuscarTodosPacientes.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarTodosPacientes.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarTodosPacientes.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarTodosPacientes.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarTodosPacientes.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarTodosPacientes.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarTodosPacientes.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarTodosPacientes.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarTodosPacientes.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarTodosPacientes.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarTodosPacientes, Nothing)
        Me.btnBuscarTodosPacientes.TabIndex = 423423517
        Me.btnBuscarTodosPacientes.Tag = "paciente"
        Me.btnBuscarTodosPacientes.Values.Text = ""
        '
        'gbPacAnexo
        '
        Me.gbPacAnexo.BackColor = System.Drawing.Color.Transparent
        Me.gbPacAnexo.Controls.Add(Me.txtLetraVincular)
        Me.gbPacAnexo.Controls.Add(Me.LabelEx58)
        Me.gbPacAnexo.Controls.Add(Me.cmbTipIdentificadorVincular)
        Me.gbPacAnexo.Controls.Add(Me.LabelEx59)
        Me.gbPacAnexo.Controls.Add(Me.LabelEx60)
        Me.gbPacAnexo.Controls.Add(Me.txtNumIdentificVincular)
        Me.gbPacAnexo.Controls.Add(Me.LabelEx56)
        Me.gbPacAnexo.Controls.Add(Me.LabelEx57)
        Me.gbPacAnexo.Controls.Add(Me.txtCIPVincular)
        Me.gbPacAnexo.Controls.Add(Me.txtNumSSVincular)
        Me.gbPacAnexo.Controls.Add(Me.txtidPacAnexo)
        Me.gbPacAnexo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPacAnexo.Location = New System.Drawing.Point(35, 46)
        Me.gbPacAnexo.Name = "gbPacAnexo"
        Me.gbPacAnexo.Size = New System.Drawing.Size(585, 60)
        Me.ToolTipController1.SetSuperTip(Me.gbPacAnexo, Nothing)
        Me.gbPacAnexo.TabIndex = 423423551
        Me.gbPacAnexo.TabStop = False
        Me.gbPacAnexo.Text = "Información anexa"
        '
        'txtLetraVincular
        '
        Me.txtLetraVincular.BackColor = System.Drawing.Color.White
        Me.txtLetraVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtLetraVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLetraVincular.CbBuscarEntidad = "Cliente"
        Me.txtLetraVincular.CbBuscarPosicion = 2
        Me.txtLetraVincular.CbDecimals = CType(2, Byte)
        Me.txtLetraVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLetraVincular.CbEsRequerido = False
        Me.txtLetraVincular.CbFormat = CLPTextBox.tbFormats.Mayusculas
        Me.txtLetraVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtLetraVincular.CbUserValues = Nothing
        Me.txtLetraVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtLetraVincular.ForeColor = System.Drawing.Color.Black
        Me.txtLetraVincular.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtLetraVincular.Location = New System.Drawing.Point(223, 34)
        Me.txtLetraVincular.MaxLength = 1
        Me.txtLetraVincular.Name = "txtLetraVincular"
        Me.txtLetraVincular.Size = New System.Drawing.Size(29, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtLetraVincular, Nothing)
        Me.txtLetraVincular.TabIndex = 423423561
        Me.txtLetraVincular.Tag = "9"
        '
        'LabelEx58
        '
        Me.LabelEx58.AutoSize = True
        Me.LabelEx58.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx58.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx58.Location = New System.Drawing.Point(26, 19)
        Me.LabelEx58.Name = "LabelEx58"
        Me.LabelEx58.Size = New System.Drawing.Size(80, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx58, Nothing)
        Me.LabelEx58.TabIndex = 423423560
        Me.LabelEx58.Text = "Identificador"
        '
        'cmbTipIdentificadorVincular
        '
        Me.cmbTipIdentificadorVincular.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipIdentificadorVincular.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipIdentificadorVincular.BackColor = System.Drawing.Color.White
        Me.cmbTipIdentificadorVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipIdentificadorVincular.CbBuscarEntidad = "tipidentificacion"
        Me.cmbTipIdentificadorVincular.CbBuscarPosicion = 0
        Me.cmbTipIdentificadorVincular.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipIdentificadorVincular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipIdentificadorVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipIdentificadorVincular.ForeColor = System.Drawing.Color.Black
        Me.cmbTipIdentificadorVincular.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipIdentificadorVincular.FormattingEnabled = True
        Me.cmbTipIdentificadorVincular.Location = New System.Drawing.Point(28, 33)
        Me.cmbTipIdentificadorVincular.Name = "cmbTipIdentificadorVincular"
        Me.cmbTipIdentificadorVincular.Size = New System.Drawing.Size(103, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipIdentificadorVincular, Nothing)
        Me.cmbTipIdentificadorVincular.TabIndex = 423423556
    End Sub

End Class
