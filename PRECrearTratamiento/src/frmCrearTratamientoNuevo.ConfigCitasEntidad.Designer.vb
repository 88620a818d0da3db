Partial Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamientoNuevo))
        Me.btnBuscarConcepto.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarConcepto.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarConcepto.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarConcepto, Nothing)
        Me.btnBuscarConcepto.TabIndex = 423423537
        Me.btnBuscarConcepto.Tag = "cntfacturable"
        Me.btnBuscarConcepto.Values.Text = ""
        '
        'txtEntidad
        '
        Me.txtEntidad.BackColor = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntidad.CbBuscarEntidad = "Cliente"
        Me.txtEntidad.CbBuscarPosicion = 1
        Me.txtEntidad.CbDecimals = CType(2, Byte)
        Me.txtEntidad.CbDecSeparator = ","c
        Me.txtEntidad.CbEsRequerido = False
        Me.txtEntidad.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtEntidad.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtEntidad.CbUserValues = Nothing
        Me.txtEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEntidad.Location = New System.Drawing.Point(39, 65)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.ReadOnly = True
        Me.txtEntidad.Size = New System.Drawing.Size(281, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtEntidad, Nothing)
        Me.txtEntidad.TabIndex = 423423517
        Me.txtEntidad.Tag = "4"
        '
        'txtPaciente
        '
        Me.txtPaciente.BackColor = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaciente.CbBuscarEntidad = "Cliente"
        Me.txtPaciente.CbBuscarPosicion = 1
        Me.txtPaciente.CbDecimals = CType(2, Byte)
        Me.txtPaciente.CbDecSeparator = ","c
        Me.txtPaciente.CbEsRequerido = False
        Me.txtPaciente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtPaciente.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtPaciente.CbUserValues = Nothing
        Me.txtPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPaciente.ForeColor = System.Drawing.Color.Red
        Me.txtPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPaciente.Location = New System.Drawing.Point(39, 28)
        Me.txtPaciente.Name = "txtPaciente"
        Me.txtPaciente.ReadOnly = True
        Me.txtPaciente.Size = New System.Drawing.Size(282, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtPaciente, Nothing)
        Me.txtPaciente.TabIndex = 423423516
        Me.txtPaciente.Tag = "4"
        '
        'btnNuevaEntidad
        '
        Me.btnNuevaEntidad.Location = New System.Drawing.Point(449, 60)
        Me.btnNuevaEntidad.Name = "btnNuevaEntidad"
        Me.btnNuevaEntidad.Size = New System.Drawing.Size(96, 26)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevaEntidad, Nothing)
        Me.btnNuevaEntidad.TabIndex = 423423505
        Me.btnNuevaEntidad.Values.Text = "Nueva entidad"
        '
        'btnVincularEntidad
        '
        Me.btnVincularEntidad.Location = New System.Drawing.Point(328, 59)
        Me.btnVincularEntidad.Name = "btnVincularEntidad"
        Me.btnVincularEntidad.Size = New System.Drawing.Size(111, 26)
        Me.ToolTipController1.SetSuperTip(Me.btnVincularEntidad, Nothing)
        Me.btnVincularEntidad.TabIndex = 423423503
        Me.btnVincularEntidad.Values.Text = "Vincular a entidad"
        '
        'btnNuevoContacto
        '
        Me.btnNuevoContacto.Location = New System.Drawing.Point(656, 21)
        Me.btnNuevoContacto.Name = "btnNuevoContacto"
        Me.btnNuevoContacto.Size = New System.Drawing.Size(96, 24)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoContacto, Nothing)
        Me.btnNuevoContacto.TabIndex = 423423503
        Me.btnNuevoContacto.Values.Text = "Nuevo contacto"
        '
        'btnNuevoDomicilio
        '
        Me.btnNuevoDomicilio.Location = New System.Drawing.Point(554, 21)
        Me.btnNuevoDomicilio.Name = "btnNuevoDomicilio"
        Me.btnNuevoDomicilio.Size = New System.Drawing.Size(96, 24)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoDomicilio, Nothing)
        Me.btnNuevoDomicilio.TabIndex = 423423503
        Me.btnNuevoDomicilio.Values.Text = "Nuevo domicilio"
        '
        'btnNuevoPaciente
        '
        Me.btnNuevoPaciente.Location = New System.Drawing.Point(452, 21)
        Me.btnNuevoPaciente.Name = "btnNuevoPaciente"
        Me.btnNuevoPaciente.Size = New System.Drawing.Size(96, 24)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoPaciente, Nothing)
        Me.btnNuevoPaciente.TabIndex = 423423503
        Me.btnNuevoPaciente.Values.Text = "Nuevo paciente"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(36, 52)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx5, Nothing)
        Me.LabelEx5.TabIndex = 423423508
        Me.LabelEx5.Text = "Entidad"
        '
        'btnBuscarEntidad
        '
        Me.btnBuscarEntidad.Location = New System.Drawing.Point(9, 64)
        Me.btnBuscarEntidad.Name = "btnBuscarEntidad"
        Me.btnBuscarEntidad.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarEntidad.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarEntidad.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.btnBuscarEntidad.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarEntidad.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEntidad.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarEntidad, Nothing)
        Me.btnBuscarEntidad.TabIndex = 43333333
        Me.btnBuscarEntidad.Tag = "entfacturable"
        Me.btnBuscarEntidad.Values.Text = ""
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(39, 16)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(56, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx2, Nothing)
        Me.LabelEx2.TabIndex = 423423507
        Me.LabelEx2.Text = "Paciente"
        '
        'BtnBuscarPaciente
        '
        Me.BtnBuscarPaciente.Location = New System.Drawing.Point(8, 27)
        Me.BtnBuscarPaciente.Name = "BtnBuscarPaciente"
        Me.BtnBuscarPaciente.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.BtnBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.BtnBuscarPaciente, Nothing)
        Me.BtnBuscarPaciente.TabIndex = 423423502
        Me.BtnBuscarPaciente.Tag = "paciente"
        Me.BtnBuscarPaciente.Values.Text = ""
        '
        'text_24
        '
        Me.text_24.BackColor = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.text_24.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.text_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_24.CbBuscarEntidad = "CfgContador"
        Me.text_24.CbBuscarPosicion = 1
        Me.text_24.CbDecimals = CType(2, Byte)
        Me.text_24.CbDecSeparator = ","c
        Me.text_24.CbEsRequerido = False
        Me.text_24.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_24.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.text_24.CbUserValues = Nothing
        Me.text_24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_24.ForeColor = System.Drawing.Color.Red
        Me.text_24.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_24.Location = New System.Drawing.Point(258, 28)
        Me.text_24.Name = "text_24"
        Me.text_24.ReadOnly = True
        Me.text_24.Size = New System.Drawing.Size(16, 20)
        Me.ToolTipController1.SetSuperTip(Me.text_24, Nothing)
        Me.text_24.TabIndex = 423423514
        Me.text_24.Tag = "24"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnVerCitas)
        Me.GroupBox2.Controls.Add(Me.btnCopiarHoras)
        Me.GroupBox2.Controls.Add(Me.LabelEx41)
        Me.GroupBox2.Controls.Add(Me.dtHoras)
        Me.GroupBox2.Controls.Add(Me.btnGenerarCitasAut)
        Me.GroupBox2.Controls.Add(Me.KryptonButton1)
        Me.GroupBox2.Controls.Add(Me.btnEstablecerCitas)
        Me.GroupBox2.Controls.Add(Me.LabelEx31)
        Me.GroupBox2.Controls.Add(Me.LabelEx30)
        Me.GroupBox2.Controls.Add(Me.LabelEx29)
        Me.GroupBox2.Controls.Add(Me.LabelEx28)
        Me.GroupBox2.Controls.Add(Me.LabelEx27)
        Me.GroupBox2.Controls.Add(Me.LabelEx24)
        Me.GroupBox2.Controls.Add(Me.LabelEx26)
        Me.GroupBox2.Controls.Add(Me.TextBoxEx1)
        Me.GroupBox2.Controls.Add(Me.txtNumSesiones)
        Me.GroupBox2.Controls.Add(Me.dtDomingo)
        Me.GroupBox2.Controls.Add(Me.dtSabado)
        Me.GroupBox2.Controls.Add(Me.dtViernes)
        Me.GroupBox2.Controls.Add(Me.dtJueves)
        Me.GroupBox2.Controls.Add(Me.dtMiercoles)
        Me.GroupBox2.Controls.Add(Me.dtMartes)
        Me.GroupBox2.Controls.Add(Me.LabelEx61)
        Me.GroupBox2.Controls.Add(Me.dtLunes)
        Me.GroupBox2.Controls.Add(Me.LabelEx25)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(638, 134)
        Me.ToolTipController1.SetSuperTip(Me.GroupBox2, Nothing)
        Me.GroupBox2.TabIndex = 423423502
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuracion citas"
        '
        'btnVerCitas
        '
        Me.btnVerCitas.Location = New System.Drawing.Point(360, 94)
        Me.btnVerCitas.Name = "btnVerCitas"
        Me.btnVerCitas.Size = New System.Drawing.Size(134, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnVerCitas, Nothing)
        Me.btnVerCitas.TabIndex = 423423509
        Me.btnVerCitas.Values.Text = "Ver Calendario Citas"
        '
        'btnCopiarHoras
        '
        Me.btnCopiarHoras.Location = New System.Drawing.Point(202, 62)
        Me.btnCopiarHoras.Name = "btnCopiarHoras"
        Me.btnCopiarHoras.Size = New System.Drawing.Size(81, 22)
        Me.ToolTipController1.SetSuperTip(Me.btnCopiarHoras, Nothing)
        Me.btnCopiarHoras.TabIndex = 423423508
        Me.btnCopiarHoras.Values.Text = "Copiar horas"
        '
        'LabelEx41
        '
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(18, 66)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(118, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx41, Nothing)
        Me.LabelEx41.TabIndex = 423423507
        Me.LabelEx41.Text = "Todos los días a las:"
        '
        'dtHoras
        '
        Me.dtHoras.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtHoras.Checked = False
        Me.dtHoras.CustomFormat = "HH:mm"
        Me.dtHoras.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoras.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoras.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoras.Location = New System.Drawing.Point(138, 62)
        Me.dtHoras.Name = "dtHoras"
        Me.dtHoras.ShowUpDown = True
        Me.dtHoras.Size = New System.Drawing.Size(58, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtHoras, Nothing)
        Me.dtHoras.TabIndex = 423423506
        Me.dtHoras.Tag = "2"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(137, 101)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(134, 27)
        Me.ToolTipController1.SetSuperTip(Me.KryptonButton1, Nothing)
        Me.KryptonButton1.TabIndex = 423423505
        Me.KryptonButton1.Values.Text = "Añadir Sesiones"
        '
        'btnGenerarCitasAut
        '
        Me.btnGenerarCitasAut.Location = New System.Drawing.Point(360, 59)
        Me.btnGenerarCitasAut.Name = "btnGenerarCitasAut"
        Me.btnGenerarCitasAut.Size = New System.Drawing.Size(134, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnGenerarCitasAut, Nothing)
        Me.btnGenerarCitasAut.TabIndex = 423423505
        Me.btnGenerarCitasAut.Values.Text = "Generar citas aut."
        '
        'btnEstablecerCitas
        '
        Me.btnEstablecerCitas.Location = New System.Drawing.Point(500, 59)
        Me.btnEstablecerCitas.Name = "btnEstablecerCitas"
        Me.btnEstablecerCitas.Size = New System.Drawing.Size(134, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnEstablecerCitas, Nothing)
        Me.btnEstablecerCitas.TabIndex = 423423505
        Me.btnEstablecerCitas.Values.Text = "Establecer citas Manual"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(569, 16)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx31, Nothing)
        Me.LabelEx31.TabIndex = 423423504
        Me.LabelEx31.Text = "Domingo"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(492, 16)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx30, Nothing)
        Me.LabelEx30.TabIndex = 423423504
        Me.LabelEx30.Text = "Sabado"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(412, 16)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx29, Nothing)
        Me.LabelEx29.TabIndex = 423423504
        Me.LabelEx29.Text = "Viernes"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(332, 16)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx28, Nothing)
        Me.LabelEx28.TabIndex = 423423504
        Me.LabelEx28.Text = "Jueves"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(255, 16)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(61, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx27, Nothing)
        Me.LabelEx27.TabIndex = 423423504
        Me.LabelEx27.Text = "Miercoles"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(178, 16)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx24, Nothing)
        Me.LabelEx24.TabIndex = 423423504
        Me.LabelEx24.Text = "Martes"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(101, 16)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(40, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx26, Nothing)
        Me.LabelEx26.TabIndex = 423423504
        Me.LabelEx26.Text = "Lunes"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.BackColor = System.Drawing.Color.White
        Me.TextBoxEx1.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.TextBoxEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx1.CbBuscarEntidad = Nothing
        Me.TextBoxEx1.CbBuscarPosicion = 0
        Me.TextBoxEx1.CbDecimals = CType(2, Byte)
        Me.TextBoxEx1.CbDecSeparator = ","c
        Me.TextBoxEx1.CbEsRequerido = False
        Me.TextBoxEx1.CbFormat = CLPTextBox.tbFormats.Entero
        Me.TextBoxEx1.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.TextBoxEx1.CbUserValues = Nothing
        Me.TextBoxEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx1.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx1.Location = New System.Drawing.Point(19, 108)
        Me.TextBoxEx1.MaxLength = 50
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.Size = New System.Drawing.Size(97, 20)
        Me.ToolTipController1.SetSuperTip(Me.TextBoxEx1, Nothing)
        Me.TextBoxEx1.TabIndex = 4
        Me.TextBoxEx1.Tag = "1"
        '
        'txtNumSesiones
        '
        Me.txtNumSesiones.BackColor = System.Drawing.Color.White
        Me.txtNumSesiones.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtNumSesiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumSesiones.CbBuscarEntidad = Nothing
        Me.txtNumSesiones.CbBuscarPosicion = 0
        Me.txtNumSesiones.CbDecimals = CType(2, Byte)
        Me.txtNumSesiones.CbDecSeparator = ","c
        Me.txtNumSesiones.CbEsRequerido = False
        Me.txtNumSesiones.CbFormat = CLPTextBox.tbFormats.Entero
        Me.txtNumSesiones.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtNumSesiones.CbUserValues = Nothing
        Me.txtNumSesiones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumSesiones.ForeColor = System.Drawing.Color.Black
        Me.txtNumSesiones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumSesiones.Location = New System.Drawing.Point(19, 30)
        Me.txtNumSesiones.MaxLength = 50
        Me.txtNumSesiones.Name = "txtNumSesiones"
        Me.txtNumSesiones.Size = New System.Drawing.Size(76, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumSesiones, Nothing)
        Me.txtNumSesiones.TabIndex = 4
        Me.txtNumSesiones.Tag = "1"
        '
        'dtDomingo
        '
        Me.dtDomingo.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtDomingo.CustomFormat = "HH:mm"
        Me.dtDomingo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtDomingo.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtDomingo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDomingo.Location = New System.Drawing.Point(571, 30)
        Me.dtDomingo.Name = "dtDomingo"
        Me.dtDomingo.ShowCheckBox = True
        Me.dtDomingo.ShowUpDown = True
        Me.dtDomingo.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtDomingo, Nothing)
        Me.dtDomingo.TabIndex = 423423503
        Me.dtDomingo.Tag = "0"
        '
        'dtSabado
        '
        Me.dtSabado.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtSabado.CustomFormat = "HH:mm"
        Me.dtSabado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtSabado.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtSabado.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtSabado.Location = New System.Drawing.Point(494, 30)
        Me.dtSabado.Name = "dtSabado"
        Me.dtSabado.ShowCheckBox = True
        Me.dtSabado.ShowUpDown = True
        Me.dtSabado.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtSabado, Nothing)
        Me.dtSabado.TabIndex = 423423503
        Me.dtSabado.Tag = "6"
        '
        'dtViernes
        '
        Me.dtViernes.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtViernes.CustomFormat = "HH:mm"
        Me.dtViernes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtViernes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtViernes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtViernes.Location = New System.Drawing.Point(414, 30)
        Me.dtViernes.Name = "dtViernes"
        Me.dtViernes.ShowCheckBox = True
        Me.dtViernes.ShowUpDown = True
        Me.dtViernes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtViernes, Nothing)
        Me.dtViernes.TabIndex = 423423503
        Me.dtViernes.Tag = "5"
        '
        'dtJueves
        '
        Me.dtJueves.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtJueves.CustomFormat = "HH:mm"
        Me.dtJueves.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtJueves.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtJueves.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJueves.Location = New System.Drawing.Point(334, 30)
        Me.dtJueves.Name = "dtJueves"
        Me.dtJueves.ShowCheckBox = True
        Me.dtJueves.ShowUpDown = True
        Me.dtJueves.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtJueves, Nothing)
        Me.dtJueves.TabIndex = 423423503
        Me.dtJueves.Tag = "4"
        '
        'dtMiercoles
        '
        Me.dtMiercoles.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtMiercoles.CustomFormat = "HH:mm"
        Me.dtMiercoles.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtMiercoles.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtMiercoles.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMiercoles.Location = New System.Drawing.Point(257, 30)
        Me.dtMiercoles.Name = "dtMiercoles"
        Me.dtMiercoles.ShowCheckBox = True
        Me.dtMiercoles.ShowUpDown = True
        Me.dtMiercoles.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtMiercoles, Nothing)
        Me.dtMiercoles.TabIndex = 423423503
        Me.dtMiercoles.Tag = "3"
        '
        'dtMartes
        '
        Me.dtMartes.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtMartes.CustomFormat = "HH:mm"
        Me.dtMartes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtMartes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtMartes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMartes.Location = New System.Drawing.Point(180, 30)
        Me.dtMartes.Name = "dtMartes"
        Me.dtMartes.ShowCheckBox = True
        Me.dtMartes.ShowUpDown = True
        Me.dtMartes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtMartes, Nothing)
        Me.dtMartes.TabIndex = 423423503
        Me.dtMartes.Tag = "2"
        '
        'LabelEx61
        '
        Me.LabelEx61.AutoSize = True
        Me.LabelEx61.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx61.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx61.Location = New System.Drawing.Point(19, 94)
        Me.LabelEx61.Name = "LabelEx61"
        Me.LabelEx61.Size = New System.Drawing.Size(97, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx61, Nothing)
        Me.LabelEx61.TabIndex = 423423501
        Me.LabelEx61.Text = "Añadir Sesiones"
        '
        'dtLunes
        '
        Me.dtLunes.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.dtLunes.CustomFormat = "HH:mm"
        Me.dtLunes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtLunes.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtLunes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtLunes.Location = New System.Drawing.Point(103, 30)
        Me.dtLunes.Name = "dtLunes"
        Me.dtLunes.ShowCheckBox = True
        Me.dtLunes.ShowUpDown = True
        Me.dtLunes.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtLunes, Nothing)
        Me.dtLunes.TabIndex = 423423503
        Me.dtLunes.Tag = "1"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(19, 16)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(73, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx25, Nothing)
        Me.LabelEx25.TabIndex = 423423501
        Me.LabelEx25.Text = "Nº Sesiones"
        '
        'btnNuevoEpisodio
        '
        Me.btnNuevoEpisodio.Location = New System.Drawing.Point(856, 100)
        Me.btnNuevoEpisodio.Name = "btnNuevoEpisodio"
        Me.btnNuevoEpisodio.Size = New System.Drawing.Size(96, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoEpisodio, Nothing)
        Me.btnNuevoEpisodio.TabIndex = 423423504
        Me.btnNuevoEpisodio.Values.Text = "Nuevo episodio"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(802, 104)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(66, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnCancelar, Nothing)
        Me.btnCancelar.TabIndex = 23
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(731, 104)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(66, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnAceptar, Nothing)
        Me.btnAceptar.TabIndex = 22
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'JTab
        '
        Me.JTab.BackColor = System.Drawing.Color.FromArgb(197, 213, 243)
        Me.JTab.Controls.Add(Me.UiTabPage2)
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Controls.Add(Me.UiTabPage3)
        Me.JTab.Controls.Add(Me.UiTabPage4)
        Me.JTab.Controls.Add(Me.UiTabPage5)
        Me.JTab.Controls.Add(Me.UiTabPage6)
        Me.JTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JTab.FlatBorderColor = System.Drawing.Color.Transparent
        Me.JTab.Location = New System.Drawing.Point(0, 0)
        Me.JTab.Name = "JTab"
        Me.JTab.Padding = New System.Windows.Forms.Padding(3)
        Me.JTab.Size = New System.Drawing.Size(1127, 135)
        Me.ToolTipController1.SetSuperTip(Me.JTab, Nothing)
        Me.JTab.TabIndex = 4324428
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage2, Me.UiTabPage1, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(197, 213, 243)
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(197, 213, 243)
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Horizontal
        Me.JTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.txtContactoEntidad)
        Me.UiTabPage2.Controls.Add(Me.cmbIVA)
        Me.UiTabPage2.Controls.Add(Me.LabelEx16)
        Me.UiTabPage2.Controls.Add(Me.LabelEx10)
        Me.UiTabPage2.Controls.Add(Me.txtNuevoRazonSoc)
        Me.UiTabPage2.Controls.Add(Me.LabelEx9)
        Me.UiTabPage2.Controls.Add(Me.btnCancelarCobro)
        Me.UiTabPage2.Key = "entidad"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(1125, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage2, Nothing)
        Me.UiTabPage2.TabIndex = 7777
        Me.UiTabPage2.Text = "Entidad facturable"
        '
        'txtContactoEntidad
        '
        Me.txtContactoEntidad.BackColor = System.Drawing.Color.White
        Me.txtContactoEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.txtContactoEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContactoEntidad.CbBuscarEntidad = "Cliente"
        Me.txtContactoEntidad.CbBuscarPosicion = 2
        Me.txtContactoEntidad.CbDecimals = CType(2, Byte)
        Me.txtContactoEntidad.CbDecSeparator = ","c
        Me.txtContactoEntidad.CbEsRequerido = False
        Me.txtContactoEntidad.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtContactoEntidad.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtContactoEntidad.CbUserValues = Nothing
        Me.txtContactoEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtContactoEntidad.ForeColor = System.Drawing.Color.Black
        Me.txtContactoEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtContactoEntidad.Location = New System.Drawing.Point(394, 25)
        Me.txtContactoEntidad.Name = "txtContactoEntidad"
        Me.txtContactoEntidad.Size = New System.Drawing.Size(176, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtContactoEntidad, Nothing)
        Me.txtContactoEntidad.TabIndex = 17
        Me.txtContactoEntidad.Tag = "9"
        '
        'cmbIVA
        '
        Me.cmbIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbIVA.BackColor = System.Drawing.Color.White
        Me.cmbIVA.BackColorDisabled = System.Drawing.Color.FromArgb(223, 228, 244)
        Me.cmbIVA.CbBuscarEntidad = "tipiva"
        Me.cmbIVA.CbBuscarPosicion = 0
        Me.cmbIVA.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Mayusculas
        Me.cmbIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbIVA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbIVA.ForeColor = System.Drawing.Color.Black
        Me.cmbIVA.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbIVA.FormattingEnabled = True
        Me.cmbIVA.Location = New System.Drawing.Point(574, 23)
        Me.cmbIVA.Name = "cmbIVA"
        Me.cmbIVA.Size = New System.Drawing.Size(59, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbIVA, Nothing)
        Me.cmbIVA.TabIndex = 18
    End Sub
End Class
