Partial Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart5()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamientoNuevo))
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
            Me.txtContacto.CbFormat = CLPTextBox.tbFormats.ninguno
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
            Me.UiTabPage6.Size = New System.Drawing.Size(868, 113)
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
            Me.txtNumHCEntidad.CbFormat = CLPTextBox.tbFormats.ninguno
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
            Me.txtidPacienteEntidad.CbFormat = CLPTextBox.tbFormats.ninguno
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
            Me.txtNumTarjeta.CbFormat = CLPTextBox.tbFormats.ninguno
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
            Me.txtPacienteEntidad.CbFormat = CLPTextBox.tbFormats.ninguno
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
            Me.txtLetraVincular.CbFormat = CLPTextBox.tbFormats.letraID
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
            Me.cmbTipIdentificadorVincular.Tag = "21"
            '
            'LabelEx59
            '
            Me.LabelEx59.AutoSize = True
            Me.LabelEx59.BackColor = System.Drawing.Color.Transparent
            Me.LabelEx59.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.LabelEx59.Location = New System.Drawing.Point(220, 18)
            Me.LabelEx59.Name = "LabelEx59"
            Me.LabelEx59.Size = New System.Drawing.Size(37, 13)
            Me.ToolTipController1.SetSuperTip(Me.LabelEx59, Nothing)
            Me.LabelEx59.TabIndex = 423423559
            Me.LabelEx59.Text = "Letra"
            '
            'LabelEx60
            '
            Me.LabelEx60.AutoSize = True
            Me.LabelEx60.BackColor = System.Drawing.Color.Transparent
            Me.LabelEx60.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.LabelEx60.Location = New System.Drawing.Point(133, 19)
            Me.LabelEx60.Name = "LabelEx60"
            Me.LabelEx60.Size = New System.Drawing.Size(51, 13)
            Me.ToolTipController1.SetSuperTip(Me.LabelEx60, Nothing)
            Me.LabelEx60.TabIndex = 423423558
            Me.LabelEx60.Text = "Número"
            '
            'txtNumIdentificVincular
            '
            Me.txtNumIdentificVincular.BackColor = System.Drawing.Color.White
            Me.txtNumIdentificVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
            Me.txtNumIdentificVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.txtNumIdentificVincular.CbBuscarEntidad = "Cliente"
            Me.txtNumIdentificVincular.CbBuscarPosicion = 2
            Me.txtNumIdentificVincular.CbDecimals = CType(2, Byte)
            Me.txtNumIdentificVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
            Me.txtNumIdentificVincular.CbEsRequerido = False
            Me.txtNumIdentificVincular.CbFormat = CLPTextBox.tbFormats.ninguno
            Me.txtNumIdentificVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
            Me.txtNumIdentificVincular.CbUserValues = Nothing
            Me.txtNumIdentificVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.txtNumIdentificVincular.ForeColor = System.Drawing.Color.Black
            Me.txtNumIdentificVincular.ForeColorDisabled = System.Drawing.Color.Red
            Me.txtNumIdentificVincular.Location = New System.Drawing.Point(137, 34)
            Me.txtNumIdentificVincular.Name = "txtNumIdentificVincular"
            Me.txtNumIdentificVincular.Size = New System.Drawing.Size(80, 20)
            Me.ToolTipController1.SetSuperTip(Me.txtNumIdentificVincular, Nothing)
            Me.txtNumIdentificVincular.TabIndex = 423423557
            Me.txtNumIdentificVincular.Tag = "9"
            '
            'LabelEx56
            '
            Me.LabelEx56.AutoSize = True
            Me.LabelEx56.BackColor = System.Drawing.Color.Transparent
            Me.LabelEx56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.LabelEx56.Location = New System.Drawing.Point(376, 19)
            Me.LabelEx56.Name = "LabelEx56"
            Me.LabelEx56.Size = New System.Drawing.Size(35, 13)
            Me.ToolTipController1.SetSuperTip(Me.LabelEx56, Nothing)
            Me.LabelEx56.TabIndex = 423423554
            Me.LabelEx56.Text = "C.I.P."
            '
            'LabelEx57
            '
            Me.LabelEx57.AutoSize = True
            Me.LabelEx57.BackColor = System.Drawing.Color.Transparent
            Me.LabelEx57.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.LabelEx57.Location = New System.Drawing.Point(257, 19)
            Me.LabelEx57.Name = "LabelEx57"
            Me.LabelEx57.Size = New System.Drawing.Size(83, 13)
            Me.ToolTipController1.SetSuperTip(Me.LabelEx57, Nothing)
            Me.LabelEx57.TabIndex = 423423555
            Me.LabelEx57.Text = "Nº Seg. Social"
            '
            'txtCIPVincular
            '
            Me.txtCIPVincular.BackColor = System.Drawing.Color.White
            Me.txtCIPVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
            Me.txtCIPVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.txtCIPVincular.CbBuscarEntidad = "Cliente"
            Me.txtCIPVincular.CbBuscarPosicion = 2
            Me.txtCIPVincular.CbDecimals = CType(2, Byte)
            Me.txtCIPVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
            Me.txtCIPVincular.CbEsRequerido = False
            Me.txtCIPVincular.CbFormat = CLPTextBox.tbFormats.ninguno
            Me.txtCIPVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
            Me.txtCIPVincular.CbUserValues = Nothing
            Me.txtCIPVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.txtCIPVincular.ForeColor = System.Drawing.Color.Black
            Me.txtCIPVincular.ForeColorDisabled = System.Drawing.Color.Red
            Me.txtCIPVincular.Location = New System.Drawing.Point(378, 34)
            Me.txtCIPVincular.Name = "txtCIPVincular"
            Me.txtCIPVincular.Size = New System.Drawing.Size(111, 20)
            Me.ToolTipController1.SetSuperTip(Me.txtCIPVincular, Nothing)
            Me.txtCIPVincular.TabIndex = 423423552
            Me.txtCIPVincular.Tag = "9"
            '
            'txtNumSSVincular
            '
            Me.txtNumSSVincular.BackColor = System.Drawing.Color.White
            Me.txtNumSSVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
            Me.txtNumSSVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.txtNumSSVincular.CbBuscarEntidad = "Cliente"
            Me.txtNumSSVincular.CbBuscarPosicion = 2
            Me.txtNumSSVincular.CbDecimals = CType(2, Byte)
            Me.txtNumSSVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
            Me.txtNumSSVincular.CbEsRequerido = False
            Me.txtNumSSVincular.CbFormat = CLPTextBox.tbFormats.ninguno
            Me.txtNumSSVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
            Me.txtNumSSVincular.CbUserValues = Nothing
            Me.txtNumSSVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.txtNumSSVincular.ForeColor = System.Drawing.Color.Black
            Me.txtNumSSVincular.ForeColorDisabled = System.Drawing.Color.Red
            Me.txtNumSSVincular.Location = New System.Drawing.Point(259, 34)
            Me.txtNumSSVincular.Name = "txtNumSSVincular"
            Me.txtNumSSVincular.Size = New System.Drawing.Size(113, 20)
            Me.ToolTipController1.SetSuperTip(Me.txtNumSSVincular, Nothing)
            Me.txtNumSSVincular.TabIndex = 423423553
            Me.txtNumSSVincular.Tag = "9"
            '
            'txtidPacAnexo
            '
            Me.txtidPacAnexo.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
            Me.txtidPacAnexo.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
            Me.txtidPacAnexo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.txtidPacAnexo.CbBuscarEntidad = "CfgContador"
            Me.txtidPacAnexo.CbBuscarPosicion = 1
            Me.txtidPacAnexo.CbDecimals = CType(2, Byte)
            Me.txtidPacAnexo.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
            Me.txtidPacAnexo.CbEsRequerido = False
            Me.txtidPacAnexo.CbFormat = CLPTextBox.tbFormats.ninguno
            Me.txtidPacAnexo.CbTipoTexto = CLPTextBox.TipTexto.Entero
            Me.txtidPacAnexo.CbUserValues = Nothing
            Me.txtidPacAnexo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Me.txtidPacAnexo.ForeColor = System.Drawing.Color.Red
            Me.txtidPacAnexo.ForeColorDisabled = System.Drawing.Color.Red
            Me.txtidPacAnexo.Location = New System.Drawing.Point(495, 33)
            Me.txtidPacAnexo.Name = "txtidPacAnexo"
            Me.txtidPacAnexo.ReadOnly = True
            Me.txtidPacAnexo.Size = New System.Drawing.Size(47, 20)
            Me.ToolTipController1.SetSuperTip(Me.txtidPacAnexo, Nothing)
            Me.txtidPacAnexo.TabIndex = 423423551
            Me.txtidPacAnexo.Tag = ""
            Me.txtidPacAnexo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'ToolTipController1
            '
            Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
            '
            'frmCrearTratamientoNuevo
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
            Me.ClientSize = New System.Drawing.Size(1127, 600)
            Me.ControlBox = False
            Me.Controls.Add(Me.SplitContainer1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmCrearTratamientoNuevo"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.ToolTipController1.SetSuperTip(Me, Nothing)
            Me.Text = "Crear orden de trabajo"
            Me.SplitContainer1.Panel1.ResumeLayout(False)
            Me.SplitContainer1.Panel2.ResumeLayout(False)
            Me.SplitContainer1.ResumeLayout(False)
            CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
            Me.KryptonPanelToolBarFicha.ResumeLayout(False)
            CType(Me.TbtnVerCitas, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnSoloSesiones, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnCrearTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SplitContainer2.Panel1.ResumeLayout(False)
            Me.SplitContainer2.Panel2.ResumeLayout(False)
            Me.SplitContainer2.ResumeLayout(False)
            CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GroupBox3.ResumeLayout(False)
            Me.GroupBox3.PerformLayout()
            CType(Me.btnActualizaCitasFisio, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnBuscarEpisodio, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnBuscarMedico, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnBuscarFisio, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnBuscarConcepto, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnNuevaEntidad, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnVincularEntidad, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnNuevoContacto, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnNuevoDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnNuevoPaciente, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GroupBox2.ResumeLayout(False)
            Me.GroupBox2.PerformLayout()
            CType(Me.btnVerCitas, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnCopiarHoras, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnGenerarCitasAut, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnEstablecerCitas, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnNuevoEpisodio, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
            Me.JTab.ResumeLayout(False)
            Me.UiTabPage2.ResumeLayout(False)
            Me.UiTabPage2.PerformLayout()
            CType(Me.btnCancelarCobro, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabPage1.ResumeLayout(False)
            Me.UiTabPage1.PerformLayout()
            Me.UiTabPage3.ResumeLayout(False)
            Me.UiTabPage3.PerformLayout()
            Me.UiTabPage4.ResumeLayout(False)
            Me.UiTabPage4.PerformLayout()
            Me.UiTabPage5.ResumeLayout(False)
            Me.UiTabPage5.PerformLayout()
            Me.UiTabPage6.ResumeLayout(False)
            Me.UiTabPage6.PerformLayout()
            CType(Me.btnBuscarTodosPacientes, System.ComponentModel.ISupportInitialize).EndInit()
            Me.gbPacAnexo.ResumeLayout(False)
            Me.gbPacAnexo.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

End Class
