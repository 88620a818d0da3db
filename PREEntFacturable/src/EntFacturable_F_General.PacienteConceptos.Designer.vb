Partial Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntFacturable_F_General))
        '
        'cmbentcnffactura_3
        '
        Me.cmbentcnffactura_3.Location = New System.Drawing.Point(208, 20)
        Me.cmbentcnffactura_3.Name = "cmbentcnffactura_3"
        Me.cmbentcnffactura_3.Size = New System.Drawing.Size(204, 21)
        Me.cmbentcnffactura_3.TabIndex = 1
        Me.cmbentcnffactura_3.Tag = "3"
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(209, 4)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx8.TabIndex = 3432445
        Me.LabelEx8.Text = "Codificación"
        '
        'cmbentcnffactura_2
        '
        Me.cmbentcnffactura_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentcnffactura_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentcnffactura_2.BackColor = System.Drawing.Color.White
        Me.cmbentcnffactura_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentcnffactura_2.CbBuscarEntidad = "tipsistemafacturacion"
        Me.cmbentcnffactura_2.CbBuscarPosicion = 0
        Me.cmbentcnffactura_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfabetico
        Me.cmbentcnffactura_2.ContextMenuStrip = Me.CMCombo
        Me.cmbentcnffactura_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentcnffactura_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentcnffactura_2.ForeColor = System.Drawing.Color.Black
        Me.cmbentcnffactura_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentcnffactura_2.FormattingEnabled = True
        Me.cmbentcnffactura_2.Location = New System.Drawing.Point(11, 20)
        Me.cmbentcnffactura_2.Name = "cmbentcnffactura_2"
        Me.cmbentcnffactura_2.Size = New System.Drawing.Size(191, 21)
        Me.cmbentcnffactura_2.TabIndex = 0
        Me.cmbentcnffactura_2.Tag = "2"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(5, 4)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(139, 13)
        Me.LabelEx7.TabIndex = 3432445
        Me.LabelEx7.Text = "Sistema de Facturación"
        '
        'txtentcnffactura_1
        '
        Me.txtentcnffactura_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcnffactura_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcnffactura_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcnffactura_1.CbBuscarEntidad = ""
        Me.txtentcnffactura_1.CbBuscarPosicion = 0
        Me.txtentcnffactura_1.CbDecimals = CType(2, Byte)
        Me.txtentcnffactura_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcnffactura_1.CbEsRequerido = False
        Me.txtentcnffactura_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtentcnffactura_1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtentcnffactura_1.CbUserValues = Nothing
        Me.txtentcnffactura_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcnffactura_1.ForeColor = System.Drawing.Color.Red
        Me.txtentcnffactura_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcnffactura_1.Location = New System.Drawing.Point(124, 21)
        Me.txtentcnffactura_1.Name = "txtentcnffactura_1"
        Me.txtentcnffactura_1.ReadOnly = True
        Me.txtentcnffactura_1.Size = New System.Drawing.Size(30, 20)
        Me.txtentcnffactura_1.TabIndex = 3432447
        Me.txtentcnffactura_1.Tag = "1"
        '
        'txtentcnffactura_0
        '
        Me.txtentcnffactura_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcnffactura_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentcnffactura_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentcnffactura_0.CbBuscarEntidad = ""
        Me.txtentcnffactura_0.CbBuscarPosicion = 0
        Me.txtentcnffactura_0.CbDecimals = CType(2, Byte)
        Me.txtentcnffactura_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentcnffactura_0.CbEsRequerido = False
        Me.txtentcnffactura_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtentcnffactura_0.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtentcnffactura_0.CbUserValues = Nothing
        Me.txtentcnffactura_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentcnffactura_0.ForeColor = System.Drawing.Color.Red
        Me.txtentcnffactura_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentcnffactura_0.Location = New System.Drawing.Point(88, 21)
        Me.txtentcnffactura_0.Name = "txtentcnffactura_0"
        Me.txtentcnffactura_0.ReadOnly = True
        Me.txtentcnffactura_0.Size = New System.Drawing.Size(30, 20)
        Me.txtentcnffactura_0.TabIndex = 3432446
        Me.txtentcnffactura_0.Tag = "0"
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.chkrlentpac_6)
        Me.UiTabPage6.Controls.Add(Me.BtnPaciente)
        Me.UiTabPage6.Controls.Add(Me.LabelEx39)
        Me.UiTabPage6.Controls.Add(Me.LabelEx32)
        Me.UiTabPage6.Controls.Add(Me.LabelEx36)
        Me.UiTabPage6.Controls.Add(Me.LabelEx35)
        Me.UiTabPage6.Controls.Add(Me.paciente_3)
        Me.UiTabPage6.Controls.Add(Me.paciente_2)
        Me.UiTabPage6.Controls.Add(Me.paciente_1)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_5)
        Me.UiTabPage6.Controls.Add(Me.LabelEx34)
        Me.UiTabPage6.Controls.Add(Me.LabelEx33)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_4)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_3)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_2)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_1)
        Me.UiTabPage6.Controls.Add(Me.txtrlentpac_0)
        Me.UiTabPage6.Key = "rlentpac"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage6.TabIndex = 11
        Me.UiTabPage6.Tag = "400"
        Me.UiTabPage6.Text = "Paciente"
        '
        'chkrlentpac_6
        '
        Me.chkrlentpac_6.BackColor = System.Drawing.Color.Transparent
        Me.chkrlentpac_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkrlentpac_6.Location = New System.Drawing.Point(682, 44)
        Me.chkrlentpac_6.Name = "chkrlentpac_6"
        Me.chkrlentpac_6.Size = New System.Drawing.Size(97, 23)
        Me.chkrlentpac_6.TabIndex = 3
        Me.chkrlentpac_6.Tag = "6"
        Me.chkrlentpac_6.Text = "Activo"
        Me.chkrlentpac_6.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Location = New System.Drawing.Point(6, 42)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(29, 25)
        Me.BtnPaciente.StateCommon.Back.Image = CType(resources.GetObject("BtnPaciente.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.TabIndex = 3432446
        Me.BtnPaciente.Tag = "paciente"
        Me.ToolTip1.SetToolTip(Me.BtnPaciente, "Buscar Paciente")
        Me.BtnPaciente.Values.Text = ""
        '
        'LabelEx39
        '
        Me.LabelEx39.AutoSize = True
        Me.LabelEx39.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx39.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx39.Location = New System.Drawing.Point(331, 30)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx39.TabIndex = 3432445
        Me.LabelEx39.Text = "Apellido 2"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(183, 31)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(62, 13)
        Me.LabelEx32.TabIndex = 3432445
        Me.LabelEx32.Text = "Apellido 1"
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(39, 31)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx36.TabIndex = 3432445
        Me.LabelEx36.Text = "Nombre"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(483, 31)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx35.TabIndex = 3432445
        Me.LabelEx35.Text = "Tarjeta"
        '
        'paciente_3
        '
        Me.paciente_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paciente_3.CbBuscarEntidad = "paciente"
        Me.paciente_3.CbBuscarPosicion = 4
        Me.paciente_3.CbDecimals = CType(2, Byte)
        Me.paciente_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.paciente_3.CbEsRequerido = False
        Me.paciente_3.CbFormat = CLPTextBox.tbFormats.Texto
        Me.paciente_3.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.paciente_3.CbUserValues = Nothing
        Me.paciente_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.paciente_3.ForeColor = System.Drawing.Color.Red
        Me.paciente_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.paciente_3.Location = New System.Drawing.Point(334, 46)
        Me.paciente_3.Name = "paciente_3"
        Me.paciente_3.ReadOnly = True
        Me.paciente_3.Size = New System.Drawing.Size(145, 20)
        Me.paciente_3.TabIndex = 3432443
        Me.paciente_3.Tag = "9"
        '
        'paciente_2
        '
        Me.paciente_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paciente_2.CbBuscarEntidad = "paciente"
        Me.paciente_2.CbBuscarPosicion = 3
        Me.paciente_2.CbDecimals = CType(2, Byte)
        Me.paciente_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.paciente_2.CbEsRequerido = False
        Me.paciente_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.paciente_2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.paciente_2.CbUserValues = Nothing
        Me.paciente_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.paciente_2.ForeColor = System.Drawing.Color.Red
        Me.paciente_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.paciente_2.Location = New System.Drawing.Point(186, 46)
        Me.paciente_2.Name = "paciente_2"
        Me.paciente_2.ReadOnly = True
        Me.paciente_2.Size = New System.Drawing.Size(145, 20)
        Me.paciente_2.TabIndex = 3432443
        Me.paciente_2.Tag = "8"
        '
        'paciente_1
        '
        Me.paciente_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.paciente_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paciente_1.CbBuscarEntidad = "paciente"
        Me.paciente_1.CbBuscarPosicion = 1
        Me.paciente_1.CbDecimals = CType(2, Byte)
        Me.paciente_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.paciente_1.CbEsRequerido = False
        Me.paciente_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.paciente_1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.paciente_1.CbUserValues = Nothing
        Me.paciente_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.paciente_1.ForeColor = System.Drawing.Color.Red
        Me.paciente_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.paciente_1.Location = New System.Drawing.Point(39, 46)
        Me.paciente_1.Name = "paciente_1"
        Me.paciente_1.ReadOnly = True
        Me.paciente_1.Size = New System.Drawing.Size(145, 20)
        Me.paciente_1.TabIndex = 3432443
        Me.paciente_1.Tag = "7"
        '
        'txtrlentpac_5
        '
        Me.txtrlentpac_5.BackColor = System.Drawing.Color.White
        Me.txtrlentpac_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_5.CbBuscarEntidad = "paciente"
        Me.txtrlentpac_5.CbBuscarPosicion = 2
        Me.txtrlentpac_5.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_5.CbEsRequerido = False
        Me.txtrlentpac_5.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentpac_5.CbTipoTexto = CLPTextBox.TipTexto.Alfabetico
        Me.txtrlentpac_5.CbUserValues = Nothing
        Me.txtrlentpac_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_5.ForeColor = System.Drawing.Color.Black
        Me.txtrlentpac_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_5.Location = New System.Drawing.Point(485, 46)
        Me.txtrlentpac_5.Name = "txtrlentpac_5"
        Me.txtrlentpac_5.Size = New System.Drawing.Size(191, 20)
        Me.txtrlentpac_5.TabIndex = 2
        Me.txtrlentpac_5.Tag = "5"
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(152, 7)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(32, 13)
        Me.LabelEx34.TabIndex = 3432441
        Me.LabelEx34.Text = "Fin : "
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(6, 7)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx33.TabIndex = 3432442
        Me.LabelEx33.Text = "Inicio : "
        '
        'txtrlentpac_4
        '
        Me.txtrlentpac_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_4.Checked = False
        Me.txtrlentpac_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtrlentpac_4.Location = New System.Drawing.Point(184, 3)
        Me.txtrlentpac_4.Name = "txtrlentpac_4"
        Me.txtrlentpac_4.ShowCheckBox = True
        Me.txtrlentpac_4.Size = New System.Drawing.Size(109, 20)
        Me.txtrlentpac_4.TabIndex = 1
        Me.txtrlentpac_4.Tag = "4"
        '
        'txtrlentpac_3
        '
        Me.txtrlentpac_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtrlentpac_3.Location = New System.Drawing.Point(53, 3)
        Me.txtrlentpac_3.Name = "txtrlentpac_3"
        Me.txtrlentpac_3.Size = New System.Drawing.Size(96, 20)
        Me.txtrlentpac_3.TabIndex = 0
        Me.txtrlentpac_3.Tag = "3"
        '
        'txtrlentpac_2
        '
        Me.txtrlentpac_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_2.CbBuscarEntidad = "paciente"
        Me.txtrlentpac_2.CbBuscarPosicion = 0
        Me.txtrlentpac_2.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_2.CbEsRequerido = False
        Me.txtrlentpac_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentpac_2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentpac_2.CbUserValues = Nothing
        Me.txtrlentpac_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_2.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_2.Location = New System.Drawing.Point(111, 46)
        Me.txtrlentpac_2.Name = "txtrlentpac_2"
        Me.txtrlentpac_2.ReadOnly = True
        Me.txtrlentpac_2.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_2.TabIndex = 3432438
        Me.txtrlentpac_2.Tag = "2"
        Me.txtrlentpac_2.Visible = False
        '
        'txtrlentpac_1
        '
        Me.txtrlentpac_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_1.CbBuscarEntidad = ""
        Me.txtrlentpac_1.CbBuscarPosicion = 0
        Me.txtrlentpac_1.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_1.CbEsRequerido = False
        Me.txtrlentpac_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentpac_1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentpac_1.CbUserValues = Nothing
        Me.txtrlentpac_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_1.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_1.Location = New System.Drawing.Point(75, 46)
        Me.txtrlentpac_1.Name = "txtrlentpac_1"
        Me.txtrlentpac_1.ReadOnly = True
        Me.txtrlentpac_1.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_1.TabIndex = 3432438
        Me.txtrlentpac_1.Tag = "1"
        '
        'txtrlentpac_0
        '
        Me.txtrlentpac_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentpac_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentpac_0.CbBuscarEntidad = ""
        Me.txtrlentpac_0.CbBuscarPosicion = 0
        Me.txtrlentpac_0.CbDecimals = CType(2, Byte)
        Me.txtrlentpac_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentpac_0.CbEsRequerido = False
        Me.txtrlentpac_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentpac_0.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentpac_0.CbUserValues = Nothing
        Me.txtrlentpac_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentpac_0.ForeColor = System.Drawing.Color.Red
        Me.txtrlentpac_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentpac_0.Location = New System.Drawing.Point(42, 46)
        Me.txtrlentpac_0.Name = "txtrlentpac_0"
        Me.txtrlentpac_0.ReadOnly = True
        Me.txtrlentpac_0.Size = New System.Drawing.Size(30, 20)
        Me.txtrlentpac_0.TabIndex = 3432437
        Me.txtrlentpac_0.Tag = "0"
        '
        'BtnCntFacturable
        '
        Me.BtnCntFacturable.Location = New System.Drawing.Point(20, 23)
        Me.BtnCntFacturable.Name = "BtnCntFacturable"
        Me.BtnCntFacturable.Size = New System.Drawing.Size(29, 25)
        Me.BtnCntFacturable.StateCommon.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StateDisabled.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateNormal.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StatePressed.Back.Image = CType(resources.GetObject("BtnCntFacturable.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StateTracking.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.TabIndex = 3432449
        Me.BtnCntFacturable.Tag = "cntfacturable"
        Me.ToolTip1.SetToolTip(Me.BtnCntFacturable, "Buscar Concepto Facturable")
        Me.BtnCntFacturable.Values.Text = ""
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.BtnCntFacturable)
        Me.UiTabPage7.Controls.Add(Me.LabelEx38)
        Me.UiTabPage7.Controls.Add(Me.LabelEx44)
        Me.UiTabPage7.Controls.Add(Me.LabelEx37)
        Me.UiTabPage7.Controls.Add(Me.LabelEx10)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_4)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_3)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_5)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_2)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_1)
        Me.UiTabPage7.Controls.Add(Me.txtrlentcnt_0)
        Me.UiTabPage7.Key = "rlentcnt"
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage7.TabIndex = 12
        Me.UiTabPage7.Tag = "400"
        Me.UiTabPage7.Text = "Conceptos Facturables"
        '
        'LabelEx38
        '
        Me.LabelEx38.AutoSize = True
        Me.LabelEx38.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx38.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx38.Location = New System.Drawing.Point(566, 28)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.Size = New System.Drawing.Size(14, 13)
        Me.LabelEx38.TabIndex = 3432448
        Me.LabelEx38.Text = "€"
        '
        'LabelEx44
        '
        Me.LabelEx44.AutoSize = True
        Me.LabelEx44.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.Location = New System.Drawing.Point(581, 10)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx44.TabIndex = 3432448
        Me.LabelEx44.Text = "Nº sesiones"
        '
        'LabelEx37
        '
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx37.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx37.Location = New System.Drawing.Point(484, 10)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(42, 13)
        Me.LabelEx37.TabIndex = 3432448
        Me.LabelEx37.Text = "Precio"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(52, 10)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(123, 13)
        Me.LabelEx10.TabIndex = 3432448
        Me.LabelEx10.Text = "Concepto Facturable"
        '
        'txtrlentcnt_4
        '
        Me.txtrlentcnt_4.BackColor = System.Drawing.Color.White
        Me.txtrlentcnt_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_4.CbBuscarEntidad = ""
        Me.txtrlentcnt_4.CbBuscarPosicion = 2
        Me.txtrlentcnt_4.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_4.CbEsRequerido = False
        Me.txtrlentcnt_4.CbFormat = CLPTextBox.tbFormats.Entero
        Me.txtrlentcnt_4.CbTipoTexto = CLPTextBox.TipTexto.Alfabetico
        Me.txtrlentcnt_4.CbUserValues = Nothing
        Me.txtrlentcnt_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_4.ForeColor = System.Drawing.Color.Black
        Me.txtrlentcnt_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_4.Location = New System.Drawing.Point(584, 26)
        Me.txtrlentcnt_4.MaxLength = 8
        Me.txtrlentcnt_4.Name = "txtrlentcnt_4"
        Me.txtrlentcnt_4.Size = New System.Drawing.Size(69, 20)
        Me.txtrlentcnt_4.TabIndex = 0
        Me.txtrlentcnt_4.Tag = "4"
        '
        'txtrlentcnt_3
        '
        Me.txtrlentcnt_3.BackColor = System.Drawing.Color.White
        Me.txtrlentcnt_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_3.CbBuscarEntidad = "cntfacturable"
        Me.txtrlentcnt_3.CbBuscarPosicion = 2
        Me.txtrlentcnt_3.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_3.CbEsRequerido = False
        Me.txtrlentcnt_3.CbFormat = CLPTextBox.tbFormats.Euros
        Me.txtrlentcnt_3.CbTipoTexto = CLPTextBox.TipTexto.Alfabetico
        Me.txtrlentcnt_3.CbUserValues = Nothing
        Me.txtrlentcnt_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_3.ForeColor = System.Drawing.Color.Black
        Me.txtrlentcnt_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_3.Location = New System.Drawing.Point(487, 26)
        Me.txtrlentcnt_3.MaxLength = 8
        Me.txtrlentcnt_3.Name = "txtrlentcnt_3"
        Me.txtrlentcnt_3.Size = New System.Drawing.Size(79, 20)
        Me.txtrlentcnt_3.TabIndex = 0
        Me.txtrlentcnt_3.Tag = "3"
        '
        'txtrlentcnt_5
        '
        Me.txtrlentcnt_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_5.CbBuscarEntidad = "cntfacturable"
        Me.txtrlentcnt_5.CbBuscarPosicion = 1
        Me.txtrlentcnt_5.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_5.CbEsRequerido = False
        Me.txtrlentcnt_5.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentcnt_5.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentcnt_5.CbUserValues = Nothing
        Me.txtrlentcnt_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_5.ForeColor = System.Drawing.Color.Red
        Me.txtrlentcnt_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_5.Location = New System.Drawing.Point(55, 26)
        Me.txtrlentcnt_5.Multiline = True
        Me.txtrlentcnt_5.Name = "txtrlentcnt_5"
        Me.txtrlentcnt_5.ReadOnly = True
        Me.txtrlentcnt_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtrlentcnt_5.Size = New System.Drawing.Size(426, 97)
        Me.txtrlentcnt_5.TabIndex = 3432447
        Me.txtrlentcnt_5.Tag = "5"
        '
        'txtrlentcnt_2
        '
        Me.txtrlentcnt_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_2.CbBuscarEntidad = "cntfacturable"
        Me.txtrlentcnt_2.CbBuscarPosicion = 0
        Me.txtrlentcnt_2.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_2.CbEsRequerido = False
        Me.txtrlentcnt_2.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentcnt_2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentcnt_2.CbUserValues = Nothing
        Me.txtrlentcnt_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_2.ForeColor = System.Drawing.Color.Red
        Me.txtrlentcnt_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_2.Location = New System.Drawing.Point(149, 26)
        Me.txtrlentcnt_2.Name = "txtrlentcnt_2"
        Me.txtrlentcnt_2.ReadOnly = True
        Me.txtrlentcnt_2.Size = New System.Drawing.Size(29, 20)
        Me.txtrlentcnt_2.TabIndex = 3432447
        Me.txtrlentcnt_2.Tag = "2"
        '
        'txtrlentcnt_1
        '
        Me.txtrlentcnt_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_1.CbBuscarEntidad = "paciente"
        Me.txtrlentcnt_1.CbBuscarPosicion = 1
        Me.txtrlentcnt_1.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_1.CbEsRequerido = False
        Me.txtrlentcnt_1.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentcnt_1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentcnt_1.CbUserValues = Nothing
        Me.txtrlentcnt_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_1.ForeColor = System.Drawing.Color.Red
        Me.txtrlentcnt_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_1.Location = New System.Drawing.Point(114, 26)
        Me.txtrlentcnt_1.Name = "txtrlentcnt_1"
        Me.txtrlentcnt_1.ReadOnly = True
        Me.txtrlentcnt_1.Size = New System.Drawing.Size(29, 20)
        Me.txtrlentcnt_1.TabIndex = 3432447
        Me.txtrlentcnt_1.Tag = "1"
        '
        'txtrlentcnt_0
        '
        Me.txtrlentcnt_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtrlentcnt_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrlentcnt_0.CbBuscarEntidad = "paciente"
        Me.txtrlentcnt_0.CbBuscarPosicion = 1
        Me.txtrlentcnt_0.CbDecimals = CType(2, Byte)
        Me.txtrlentcnt_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtrlentcnt_0.CbEsRequerido = False
        Me.txtrlentcnt_0.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtrlentcnt_0.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtrlentcnt_0.CbUserValues = Nothing
        Me.txtrlentcnt_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtrlentcnt_0.ForeColor = System.Drawing.Color.Red
        Me.txtrlentcnt_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtrlentcnt_0.Location = New System.Drawing.Point(79, 26)
        Me.txtrlentcnt_0.Name = "txtrlentcnt_0"
        Me.txtrlentcnt_0.ReadOnly = True
        Me.txtrlentcnt_0.Size = New System.Drawing.Size(29, 20)
        Me.txtrlentcnt_0.TabIndex = 3432447
        Me.txtrlentcnt_0.Tag = "0"
        '
        'UiTabPage8
        '
        Me.UiTabPage8.Controls.Add(Me.btnBuscarFichero)
        Me.UiTabPage8.Controls.Add(Me.txtentdocumento_4)
        Me.UiTabPage8.Controls.Add(Me.LabelEx45)
        Me.UiTabPage8.Controls.Add(Me.cmbentdocumento_2)
        Me.UiTabPage8.Controls.Add(Me.txtentdocumento_3)
        Me.UiTabPage8.Controls.Add(Me.txtentdocumento_0)
        Me.UiTabPage8.Controls.Add(Me.txtentdocumento_1)
        Me.UiTabPage8.Controls.Add(Me.LabelEx46)
        Me.UiTabPage8.Controls.Add(Me.LabelEx47)
        Me.UiTabPage8.Key = "entdocumento"
        Me.UiTabPage8.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage8.Name = "UiTabPage8"
        Me.UiTabPage8.Size = New System.Drawing.Size(970, 452)
        Me.UiTabPage8.TabIndex = 13
        Me.UiTabPage8.Tag = "400"
        Me.UiTabPage8.Text = "Documentos"
        '
        'txtentdocumento_4
        '
        Me.txtentdocumento_4.BackColor = System.Drawing.Color.White
        Me.txtentdocumento_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentdocumento_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdocumento_4.CbBuscarEntidad = "residente"
        Me.txtentdocumento_4.CbBuscarPosicion = 2
        Me.txtentdocumento_4.CbDecimals = CType(2, Byte)
        Me.txtentdocumento_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdocumento_4.CbEsRequerido = False
        Me.txtentdocumento_4.CbFormat = CLPTextBox.tbFormats.Texto
        Me.txtentdocumento_4.CbTipoTexto = CLPTextBox.TipTexto.Alfabetico
        Me.txtentdocumento_4.CbUserValues = Nothing
        Me.txtentdocumento_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdocumento_4.ForeColor = System.Drawing.Color.Black
        Me.txtentdocumento_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdocumento_4.Location = New System.Drawing.Point(15, 114)
        Me.txtentdocumento_4.Name = "txtentdocumento_4"
        Me.txtentdocumento_4.Size = New System.Drawing.Size(409, 20)
        Me.txtentdocumento_4.TabIndex = 169
        Me.txtentdocumento_4.Tag = "4"
        '
        'LabelEx45
        '
        Me.LabelEx45.AutoSize = True
        Me.LabelEx45.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx45.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx45.Location = New System.Drawing.Point(15, 98)
    End Sub

End Class
