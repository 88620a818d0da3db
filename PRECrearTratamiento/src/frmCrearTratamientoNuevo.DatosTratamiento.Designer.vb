Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamientoNuevo))

        Me.GroupBox3.Controls.Add(Me.btnBuscarFisio)
        Me.GroupBox3.Controls.Add(Me.LabelEx22)
        Me.GroupBox3.Controls.Add(Me.txtNumExpediente)
        Me.GroupBox3.Controls.Add(Me.btnBuscarConcepto)
        Me.GroupBox3.Controls.Add(Me.txtEntidad)
        Me.GroupBox3.Controls.Add(Me.txtPaciente)
        Me.GroupBox3.Controls.Add(Me.btnNuevaEntidad)
        Me.GroupBox3.Controls.Add(Me.btnVincularEntidad)
        Me.GroupBox3.Controls.Add(Me.btnNuevoContacto)
        Me.GroupBox3.Controls.Add(Me.btnNuevoDomicilio)
        Me.GroupBox3.Controls.Add(Me.btnNuevoPaciente)
        Me.GroupBox3.Controls.Add(Me.LabelEx5)
        Me.GroupBox3.Controls.Add(Me.btnBuscarEntidad)
        Me.GroupBox3.Controls.Add(Me.LabelEx2)
        Me.GroupBox3.Controls.Add(Me.BtnBuscarPaciente)
        Me.GroupBox3.Controls.Add(Me.text_24)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(829, 271)
        Me.ToolTipController1.SetSuperTip(Me.GroupBox3, Nothing)
        Me.GroupBox3.TabIndex = 423423503
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tratamiento"
        '
        'txtDescripcionTrata
        '
        Me.txtDescripcionTrata.BackColor = System.Drawing.Color.White
        Me.txtDescripcionTrata.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDescripcionTrata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescripcionTrata.CbBuscarEntidad = Nothing
        Me.txtDescripcionTrata.CbBuscarPosicion = 0
        Me.txtDescripcionTrata.CbDecimals = CType(2, Byte)
        Me.txtDescripcionTrata.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDescripcionTrata.CbEsRequerido = False
        Me.txtDescripcionTrata.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtDescripcionTrata.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtDescripcionTrata.CbUserValues = Nothing
        Me.txtDescripcionTrata.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescripcionTrata.ForeColor = System.Drawing.Color.Black
        Me.txtDescripcionTrata.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtDescripcionTrata.Location = New System.Drawing.Point(328, 104)
        Me.txtDescripcionTrata.MaxLength = 50
        Me.txtDescripcionTrata.Name = "txtDescripcionTrata"
        Me.txtDescripcionTrata.Size = New System.Drawing.Size(205, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtDescripcionTrata, Nothing)
        Me.txtDescripcionTrata.TabIndex = 423423511
        Me.txtDescripcionTrata.Tag = "3"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(550, 204)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx4, Nothing)
        Me.LabelEx4.TabIndex = 423423501
        Me.LabelEx4.Text = "Medico"
        '
        'txtHospital
        '
        Me.txtHospital.BackColor = System.Drawing.Color.White
        Me.txtHospital.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtHospital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospital.CbBuscarEntidad = Nothing
        Me.txtHospital.CbBuscarPosicion = 0
        Me.txtHospital.CbDecimals = CType(2, Byte)
        Me.txtHospital.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtHospital.CbEsRequerido = False
        Me.txtHospital.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtHospital.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtHospital.CbUserValues = Nothing
        Me.txtHospital.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtHospital.ForeColor = System.Drawing.Color.Black
        Me.txtHospital.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtHospital.Location = New System.Drawing.Point(550, 184)
        Me.txtHospital.MaxLength = 50
        Me.txtHospital.Name = "txtHospital"
        Me.txtHospital.Size = New System.Drawing.Size(271, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtHospital, Nothing)
        Me.txtHospital.TabIndex = 5
        Me.txtHospital.Tag = "1"
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(656, 48)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(83, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx15, Nothing)
        Me.LabelEx15.TabIndex = 423423533
        Me.LabelEx15.Text = "Nº Seg. Social"
        Me.LabelEx15.Visible = False
        '
        'txtNumSS
        '
        Me.txtNumSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSS.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumSS.CbBuscarEntidad = Nothing
        Me.txtNumSS.CbBuscarPosicion = 0
        Me.txtNumSS.CbDecimals = CType(2, Byte)
        Me.txtNumSS.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumSS.CbEsRequerido = False
        Me.txtNumSS.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumSS.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtNumSS.CbUserValues = Nothing
        Me.txtNumSS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumSS.ForeColor = System.Drawing.Color.Red
        Me.txtNumSS.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumSS.Location = New System.Drawing.Point(656, 64)
        Me.txtNumSS.MaxLength = 50
        Me.txtNumSS.Name = "txtNumSS"
        Me.txtNumSS.ReadOnly = True
        Me.txtNumSS.Size = New System.Drawing.Size(165, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumSS, Nothing)
        Me.txtNumSS.TabIndex = 423423512
        Me.txtNumSS.Tag = "1"
        Me.txtNumSS.Visible = False
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(327, 89)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(146, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx13, Nothing)
        Me.LabelEx13.TabIndex = 423423535
        Me.LabelEx13.Text = "Descripcion Tratamiento"
        '
        'txtNumHC
        '
        Me.txtNumHC.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHC.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumHC.CbBuscarEntidad = "CfgContador"
        Me.txtNumHC.CbBuscarPosicion = 1
        Me.txtNumHC.CbDecimals = CType(2, Byte)
        Me.txtNumHC.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumHC.CbEsRequerido = False
        Me.txtNumHC.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumHC.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtNumHC.CbUserValues = Nothing
        Me.txtNumHC.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumHC.ForeColor = System.Drawing.Color.Red
        Me.txtNumHC.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumHC.Location = New System.Drawing.Point(564, 64)
        Me.txtNumHC.Name = "txtNumHC"
        Me.txtNumHC.ReadOnly = True
        Me.txtNumHC.Size = New System.Drawing.Size(86, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumHC, Nothing)
        Me.txtNumHC.TabIndex = 423423515
        Me.txtNumHC.Tag = ""
        Me.txtNumHC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNumHC.Visible = False
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(561, 51)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(44, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx6, Nothing)
        Me.LabelEx6.TabIndex = 423423507
        Me.LabelEx6.Text = "Nº H.C."
        Me.LabelEx6.Visible = False
        '
        'txtMedicoProcedencia
        '
        Me.txtMedicoProcedencia.BackColor = System.Drawing.Color.White
        Me.txtMedicoProcedencia.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedicoProcedencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedicoProcedencia.CbBuscarEntidad = Nothing
        Me.txtMedicoProcedencia.CbBuscarPosicion = 0
        Me.txtMedicoProcedencia.CbDecimals = CType(2, Byte)
        Me.txtMedicoProcedencia.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtMedicoProcedencia.CbEsRequerido = False
        Me.txtMedicoProcedencia.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtMedicoProcedencia.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtMedicoProcedencia.CbUserValues = Nothing
        Me.txtMedicoProcedencia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtMedicoProcedencia.ForeColor = System.Drawing.Color.Black
        Me.txtMedicoProcedencia.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtMedicoProcedencia.Location = New System.Drawing.Point(551, 219)
        Me.txtMedicoProcedencia.MaxLength = 50
        Me.txtMedicoProcedencia.Name = "txtMedicoProcedencia"
        Me.txtMedicoProcedencia.Size = New System.Drawing.Size(270, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtMedicoProcedencia, Nothing)
        Me.txtMedicoProcedencia.TabIndex = 6
        Me.txtMedicoProcedencia.Tag = "1"
        '
        'btnActualizaCitasFisio
        '
        Me.btnActualizaCitasFisio.Location = New System.Drawing.Point(326, 138)
        Me.btnActualizaCitasFisio.Name = "btnActualizaCitasFisio"
        Me.btnActualizaCitasFisio.Size = New System.Drawing.Size(112, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnActualizaCitasFisio, Nothing)
        Me.btnActualizaCitasFisio.TabIndex = 423423544
        Me.btnActualizaCitasFisio.Values.Text = "Cambiar Fisio"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(550, 168)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(53, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx3, Nothing)
        Me.LabelEx3.TabIndex = 423423501
        Me.LabelEx3.Text = "Hospital"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(568, 87)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(91, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx21, Nothing)
        Me.LabelEx21.TabIndex = 423423506
        Me.LabelEx21.Text = "Episodio clinico"
        '
        'txtEpisodioClinico
        '
        Me.txtEpisodioClinico.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEpisodioClinico.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEpisodioClinico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEpisodioClinico.CbBuscarEntidad = "Cliente"
        Me.txtEpisodioClinico.CbBuscarPosicion = 1
        Me.txtEpisodioClinico.CbDecimals = CType(2, Byte)
        Me.txtEpisodioClinico.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEpisodioClinico.CbEsRequerido = False
        Me.txtEpisodioClinico.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtEpisodioClinico.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtEpisodioClinico.CbUserValues = Nothing
        Me.txtEpisodioClinico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEpisodioClinico.ForeColor = System.Drawing.Color.Red
        Me.txtEpisodioClinico.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEpisodioClinico.Location = New System.Drawing.Point(571, 103)
        Me.txtEpisodioClinico.Name = "txtEpisodioClinico"
        Me.txtEpisodioClinico.ReadOnly = True
        Me.txtEpisodioClinico.Size = New System.Drawing.Size(250, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtEpisodioClinico, Nothing)
        Me.txtEpisodioClinico.TabIndex = 423423518
        Me.txtEpisodioClinico.Tag = "4"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.White
        Me.txtObservaciones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.CbBuscarEntidad = Nothing
        Me.txtObservaciones.CbBuscarPosicion = 0
        Me.txtObservaciones.CbDecimals = CType(2, Byte)
        Me.txtObservaciones.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtObservaciones.CbEsRequerido = False
        Me.txtObservaciones.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtObservaciones.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtObservaciones.CbUserValues = Nothing
        Me.txtObservaciones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.Black
        Me.txtObservaciones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtObservaciones.Location = New System.Drawing.Point(9, 221)
        Me.txtObservaciones.MaxLength = 50
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(429, 50)
        Me.ToolTipController1.SetSuperTip(Me.txtObservaciones, Nothing)
        Me.txtObservaciones.TabIndex = 3
        Me.txtObservaciones.Tag = "1"
        '
        'btnBuscarEpisodio
        '
        Me.btnBuscarEpisodio.Location = New System.Drawing.Point(539, 103)
        Me.btnBuscarEpisodio.Name = "btnBuscarEpisodio"
        Me.btnBuscarEpisodio.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarEpisodio.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarEpisodio.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarEpisodio.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarEpisodio.StateNormal.Border.DrawBorders = CType(CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarEpisodio.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarEpisodio.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarEpisodio.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarEpisodio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEpisodio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarEpisodio, Nothing)
        Me.btnBuscarEpisodio.TabIndex = 423423500
        Me.btnBuscarEpisodio.Tag = "episodio"
        Me.btnBuscarEpisodio.Values.Text = ""
        '
        'txtidTratamiento
        '
        Me.txtidTratamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidTratamiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidTratamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidTratamiento.CbBuscarEntidad = "CfgContador"
        Me.txtidTratamiento.CbBuscarPosicion = 1
        Me.txtidTratamiento.CbDecimals = CType(2, Byte)
        Me.txtidTratamiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidTratamiento.CbEsRequerido = False
        Me.txtidTratamiento.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtidTratamiento.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtidTratamiento.CbUserValues = Nothing
        Me.txtidTratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidTratamiento.ForeColor = System.Drawing.Color.Red
        Me.txtidTratamiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidTratamiento.Location = New System.Drawing.Point(328, 28)
        Me.txtidTratamiento.Name = "txtidTratamiento"
        Me.txtidTratamiento.ReadOnly = True
        Me.txtidTratamiento.Size = New System.Drawing.Size(94, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtidTratamiento, Nothing)
        Me.txtidTratamiento.TabIndex = 423423515
        Me.txtidTratamiento.Tag = "0"
        '
        'LabelEx40
        '
        Me.LabelEx40.AutoSize = True
        Me.LabelEx40.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx40.Location = New System.Drawing.Point(10, 205)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.Size = New System.Drawing.Size(90, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx40, Nothing)
        Me.LabelEx40.TabIndex = 423423543
        Me.LabelEx40.Text = "Observaciones"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(325, 16)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(94, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx1, Nothing)
        Me.LabelEx1.TabIndex = 423423513
        Me.LabelEx1.Text = "Nº Tratamiento"
        '
        'LabelEx44
        '
        Me.LabelEx44.AutoSize = True
        Me.LabelEx44.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx44.Location = New System.Drawing.Point(10, 168)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.Size = New System.Drawing.Size(72, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx44, Nothing)
        Me.LabelEx44.TabIndex = 423423528
        Me.LabelEx44.Text = "Fecha inicio"
        '
        'txtMedico
        '
        Me.txtMedico.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedico.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedico.CbBuscarEntidad = "Cliente"
        Me.txtMedico.CbBuscarPosicion = 1
        Me.txtMedico.CbDecimals = CType(2, Byte)
        Me.txtMedico.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtMedico.CbEsRequerido = False
        Me.txtMedico.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtMedico.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtMedico.CbUserValues = Nothing
        Me.txtMedico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtMedico.ForeColor = System.Drawing.Color.Red
        Me.txtMedico.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtMedico.Location = New System.Drawing.Point(484, 144)
        Me.txtMedico.Name = "txtMedico"
        Me.txtMedico.ReadOnly = True
        Me.txtMedico.Size = New System.Drawing.Size(337, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtMedico, Nothing)
        Me.txtMedico.TabIndex = 423423541
        Me.txtMedico.Tag = "4"
        '
        'txtFisio
        '
        Me.txtFisio.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFisio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFisio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFisio.CbBuscarEntidad = "Cliente"
        Me.txtFisio.CbBuscarPosicion = 1
        Me.txtFisio.CbDecimals = CType(2, Byte)
        Me.txtFisio.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtFisio.CbEsRequerido = False
        Me.txtFisio.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtFisio.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtFisio.CbUserValues = Nothing
        Me.txtFisio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFisio.ForeColor = System.Drawing.Color.Red
        Me.txtFisio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtFisio.Location = New System.Drawing.Point(40, 145)
        Me.txtFisio.Name = "txtFisio"
        Me.txtFisio.ReadOnly = True
        Me.txtFisio.Size = New System.Drawing.Size(281, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtFisio, Nothing)
        Me.txtFisio.TabIndex = 423423541
        Me.txtFisio.Tag = "4"
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(451, 206)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(56, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx36, Nothing)
        Me.LabelEx36.TabIndex = 423423528
        Me.LabelEx36.Text = "Fecha IQ"
        '
        'dtFechaAH
        '
        Me.dtFechaAH.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaAH.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaAH.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaAH.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaAH.Location = New System.Drawing.Point(452, 182)
        Me.dtFechaAH.Name = "dtFechaAH"
        Me.dtFechaAH.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFechaAH, Nothing)
        Me.dtFechaAH.TabIndex = 423423523
        Me.dtFechaAH.Tag = "4"
        '
        'LabelEx55
        '
        Me.LabelEx55.AutoSize = True
        Me.LabelEx55.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx55.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx55.Location = New System.Drawing.Point(450, 168)
        Me.LabelEx55.Name = "LabelEx55"
        Me.LabelEx55.Size = New System.Drawing.Size(100, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx55, Nothing)
        Me.LabelEx55.TabIndex = 423423528
        Me.LabelEx55.Text = "Fecha Alta Hosp."
        '
        'dtFecFin
        '
        Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFin.Checked = False
        Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFin.Location = New System.Drawing.Point(108, 182)
        Me.dtFecFin.Name = "dtFecFin"
        Me.dtFecFin.ShowCheckBox = True
        Me.dtFecFin.Size = New System.Drawing.Size(113, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecFin, Nothing)
        Me.dtFecFin.TabIndex = 423423522
        Me.dtFecFin.Tag = "5"
        '
        'dtFechaIQ
        '
        Me.dtFechaIQ.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaIQ.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaIQ.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaIQ.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaIQ.Location = New System.Drawing.Point(453, 219)
        Me.dtFechaIQ.Name = "dtFechaIQ"
        Me.dtFechaIQ.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFechaIQ, Nothing)
        Me.dtFechaIQ.TabIndex = 423423523
        Me.dtFechaIQ.Tag = "4"
        '
        'LabelEx51
        '
        Me.LabelEx51.AutoSize = True
        Me.LabelEx51.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx51.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx51.Location = New System.Drawing.Point(486, 132)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx51, Nothing)
        Me.LabelEx51.TabIndex = 423423538
        Me.LabelEx51.Text = "Medico"
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(336, 169)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(94, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx18, Nothing)
        Me.LabelEx18.TabIndex = 423423532
        Me.LabelEx18.Text = "Nº Autorizacion"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(106, 168)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx7, Nothing)
        Me.LabelEx7.TabIndex = 423423526
        Me.LabelEx7.Text = "Fecha fin"
        '
        'dtFecIni
        '
        Me.dtFecIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecIni.Location = New System.Drawing.Point(10, 182)
        Me.dtFecIni.Name = "dtFecIni"
        Me.dtFecIni.Size = New System.Drawing.Size(92, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtFecIni, Nothing)
        Me.dtFecIni.TabIndex = 423423523
        Me.dtFecIni.Tag = "4"
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(226, 169)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(86, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx17, Nothing)
        Me.LabelEx17.TabIndex = 423423531
        Me.LabelEx17.Text = "Nº Expediente"
        '
        'txtConcepto
        '
        Me.txtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConcepto.CbBuscarEntidad = "Cliente"
        Me.txtConcepto.CbBuscarPosicion = 1
        Me.txtConcepto.CbDecimals = CType(2, Byte)
        Me.txtConcepto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtConcepto.CbEsRequerido = False
        Me.txtConcepto.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtConcepto.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtConcepto.CbUserValues = Nothing
        Me.txtConcepto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtConcepto.ForeColor = System.Drawing.Color.Red
        Me.txtConcepto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtConcepto.Location = New System.Drawing.Point(40, 105)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.ReadOnly = True
        Me.txtConcepto.Size = New System.Drawing.Size(280, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtConcepto, Nothing)
        Me.txtConcepto.TabIndex = 423423540
        Me.txtConcepto.Tag = "4"
        '
        'btnBuscarMedico
        '
        Me.btnBuscarMedico.Location = New System.Drawing.Point(454, 143)
        Me.btnBuscarMedico.Name = "btnBuscarMedico"
        Me.btnBuscarMedico.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarMedico.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarMedico.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarMedico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarMedico.StateNormal.Border.DrawBorders = CType(CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarMedico.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarMedico.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarMedico.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarMedico.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarMedico.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarMedico, Nothing)
        Me.btnBuscarMedico.TabIndex = 423423536
        Me.btnBuscarMedico.Tag = "personal"
        Me.btnBuscarMedico.Values.Text = ""
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(37, 132)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(89, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx23, Nothing)
        Me.LabelEx23.TabIndex = 423423538
        Me.LabelEx23.Text = "Fisioterapeuta"
        '
        'txtNumAutorizacion
        '
        Me.txtNumAutorizacion.BackColor = System.Drawing.Color.White
        Me.txtNumAutorizacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumAutorizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumAutorizacion.CbBuscarEntidad = Nothing
        Me.txtNumAutorizacion.CbBuscarPosicion = 0
        Me.txtNumAutorizacion.CbDecimals = CType(2, Byte)
        Me.txtNumAutorizacion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumAutorizacion.CbEsRequerido = False
        Me.txtNumAutorizacion.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumAutorizacion.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtNumAutorizacion.CbUserValues = Nothing
        Me.txtNumAutorizacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumAutorizacion.ForeColor = System.Drawing.Color.Black
        Me.txtNumAutorizacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumAutorizacion.Location = New System.Drawing.Point(337, 182)
        Me.txtNumAutorizacion.MaxLength = 50
        Me.txtNumAutorizacion.Name = "txtNumAutorizacion"
        Me.txtNumAutorizacion.Size = New System.Drawing.Size(98, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumAutorizacion, Nothing)
        Me.txtNumAutorizacion.TabIndex = 2
        Me.txtNumAutorizacion.Tag = "1"
        '
        'btnBuscarFisio
        '
        Me.btnBuscarFisio.Location = New System.Drawing.Point(10, 144)
        Me.btnBuscarFisio.Name = "btnBuscarFisio"
        Me.btnBuscarFisio.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarFisio.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarFisio.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarFisio.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarFisio.StateNormal.Border.DrawBorders = CType(CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarFisio.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarFisio.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarFisio.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarFisio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarFisio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnBuscarFisio, Nothing)
        Me.btnBuscarFisio.TabIndex = 423423536
        Me.btnBuscarFisio.Tag = "personal"
        Me.btnBuscarFisio.Values.Text = ""
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(36, 92)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(60, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx22, Nothing)
        Me.LabelEx22.TabIndex = 423423539
        Me.LabelEx22.Text = "Concepto"
        '
        'txtNumExpediente
        '
        Me.txtNumExpediente.BackColor = System.Drawing.Color.White
        Me.txtNumExpediente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumExpediente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumExpediente.CbBuscarEntidad = Nothing
        Me.txtNumExpediente.CbBuscarPosicion = 0
        Me.txtNumExpediente.CbDecimals = CType(2, Byte)
        Me.txtNumExpediente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumExpediente.CbEsRequerido = False
        Me.txtNumExpediente.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNumExpediente.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txtNumExpediente.CbUserValues = Nothing
        Me.txtNumExpediente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumExpediente.ForeColor = System.Drawing.Color.Black
        Me.txtNumExpediente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumExpediente.Location = New System.Drawing.Point(227, 182)
        Me.txtNumExpediente.MaxLength = 50
        Me.txtNumExpediente.Name = "txtNumExpediente"
        Me.txtNumExpediente.Size = New System.Drawing.Size(104, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumExpediente, Nothing)
        Me.txtNumExpediente.TabIndex = 1
        Me.txtNumExpediente.Tag = "1"
        '
        'btnBuscarConcepto
        '
        Me.btnBuscarConcepto.Location = New System.Drawing.Point(9, 104)
        Me.btnBuscarConcepto.Name = "btnBuscarConcepto"
        Me.btnBuscarConcepto.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarConcepto.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarConcepto.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarConcepto.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarConcepto.StateNormal.Border.DrawBorders = CType(CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarConcepto.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarConcepto.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarConcepto.StateNormal.Content.LongText.Image"), System.Drawing.Image)

    End Sub
End Class
