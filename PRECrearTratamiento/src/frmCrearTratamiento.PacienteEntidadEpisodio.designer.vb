Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
      <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamiento))
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(33, 144)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(44, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx6, Nothing)
        Me.LabelEx6.TabIndex = 423423507
        Me.LabelEx6.Text = "Nº H.C."
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(85, 144)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(56, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx2, Nothing)
        Me.LabelEx2.TabIndex = 423423507
        Me.LabelEx2.Text = "Paciente"
        '
        'BtnBuscarPaciente
        '
        Me.BtnBuscarPaciente.Location = New System.Drawing.Point(5, 156)
        Me.BtnBuscarPaciente.Name = "BtnBuscarPaciente"
        Me.BtnBuscarPaciente.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.BtnBuscarPaciente, Nothing)
        Me.BtnBuscarPaciente.TabIndex = 423423502
        Me.BtnBuscarPaciente.Tag = "paciente"
        Me.BtnBuscarPaciente.Values.Text = ""
        '
        'txtAñadirSesiones
        '
        Me.txtAñadirSesiones.BackColor = System.Drawing.Color.White
        Me.txtAñadirSesiones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtAñadirSesiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAñadirSesiones.CbBuscarEntidad = Nothing
        Me.txtAñadirSesiones.CbBuscarPosicion = 0
        Me.txtAñadirSesiones.CbDecimals = CType(2, Byte)
        Me.txtAñadirSesiones.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtAñadirSesiones.CbEsRequerido = False
        Me.txtAñadirSesiones.CbFormat = CLPTextBox.tbFormats.Entero
        Me.txtAñadirSesiones.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
        Me.txtAñadirSesiones.CbUserValues = Nothing
        Me.txtAñadirSesiones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtAñadirSesiones.ForeColor = System.Drawing.Color.Black
        Me.txtAñadirSesiones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtAñadirSesiones.Location = New System.Drawing.Point(1005, 370)
        Me.txtAñadirSesiones.MaxLength = 50
        Me.txtAñadirSesiones.Name = "txtAñadirSesiones"
        Me.txtAñadirSesiones.Size = New System.Drawing.Size(70, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtAñadirSesiones, Nothing)
        Me.txtAñadirSesiones.TabIndex = 423423536
        Me.txtAñadirSesiones.Tag = "1"
        '
        'LabelEx61
        '
        Me.LabelEx61.AutoSize = True
        Me.LabelEx61.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx61.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx61.Location = New System.Drawing.Point(1002, 354)
        Me.LabelEx61.Name = "LabelEx61"
        Me.LabelEx61.Size = New System.Drawing.Size(73, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx61, Nothing)
        Me.LabelEx61.TabIndex = 423423537
        Me.LabelEx61.Text = "Nº Sesiones"
        '
        'LabelEx62
        '
        Me.LabelEx62.AutoSize = True
        Me.LabelEx62.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx62.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx62.Location = New System.Drawing.Point(892, 354)
        Me.LabelEx62.Name = "LabelEx62"
        Me.LabelEx62.Size = New System.Drawing.Size(103, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx62, Nothing)
        Me.LabelEx62.TabIndex = 423423535
        Me.LabelEx62.Text = "Fec. Autorizacion"
        '
        'dtAutSesiones
        '
        Me.dtAutSesiones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtAutSesiones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtAutSesiones.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtAutSesiones.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtAutSesiones.Location = New System.Drawing.Point(892, 370)
        Me.dtAutSesiones.Name = "dtAutSesiones"
        Me.dtAutSesiones.Size = New System.Drawing.Size(107, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtAutSesiones, Nothing)
        Me.dtAutSesiones.TabIndex = 423423534
        Me.dtAutSesiones.Tag = "4"
        '
        'LabelEx63
        '
        Me.LabelEx63.AutoSize = True
        Me.LabelEx63.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx63.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx63.Location = New System.Drawing.Point(938, 331)
        Me.LabelEx63.Name = "LabelEx63"
        Me.LabelEx63.Size = New System.Drawing.Size(97, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx63, Nothing)
        Me.LabelEx63.TabIndex = 423423513
        Me.LabelEx63.Text = "Añadir Sesiones"
        Me.LabelEx63.Visible = False
        '
        'btnNuevoPaciente
        '
        Me.btnNuevoPaciente.Location = New System.Drawing.Point(881, 51)
        Me.btnNuevoPaciente.Name = "btnNuevoPaciente"
        Me.btnNuevoPaciente.Size = New System.Drawing.Size(96, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoPaciente, Nothing)
        Me.btnNuevoPaciente.TabIndex = 423423503
        Me.btnNuevoPaciente.Values.Text = "Nuevo paciente"
        '
        'btnNuevoDomicilio
        '
        Me.btnNuevoDomicilio.Location = New System.Drawing.Point(983, 51)
        Me.btnNuevoDomicilio.Name = "btnNuevoDomicilio"
        Me.btnNuevoDomicilio.Size = New System.Drawing.Size(96, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoDomicilio, Nothing)
        Me.btnNuevoDomicilio.TabIndex = 423423503
        Me.btnNuevoDomicilio.Values.Text = "Nuevo domicilio"
        '
        'btnNuevoContacto
        '
        Me.btnNuevoContacto.Location = New System.Drawing.Point(1085, 51)
        Me.btnNuevoContacto.Name = "btnNuevoContacto"
        Me.btnNuevoContacto.Size = New System.Drawing.Size(96, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoContacto, Nothing)
        Me.btnNuevoContacto.TabIndex = 423423503
        Me.btnNuevoContacto.Values.Text = "Nuevo contacto"
        '
        'btnVincularEntidad
        '
        Me.btnVincularEntidad.Location = New System.Drawing.Point(983, 117)
        Me.btnVincularEntidad.Name = "btnVincularEntidad"
        Me.btnVincularEntidad.Size = New System.Drawing.Size(111, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnVincularEntidad, Nothing)
        Me.btnVincularEntidad.TabIndex = 423423503
        Me.btnVincularEntidad.Values.Text = "Vincular a entidad"
        '
        'btnNuevoEpisodio
        '
        Me.btnNuevoEpisodio.Location = New System.Drawing.Point(882, 84)
        Me.btnNuevoEpisodio.Name = "btnNuevoEpisodio"
        Me.btnNuevoEpisodio.Size = New System.Drawing.Size(95, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoEpisodio, Nothing)
        Me.btnNuevoEpisodio.TabIndex = 423423504
        Me.btnNuevoEpisodio.Values.Text = "Nuevo episodio"
        '
        'btnNuevaEntidad
        '
        Me.btnNuevaEntidad.Location = New System.Drawing.Point(881, 117)
        Me.btnNuevaEntidad.Name = "btnNuevaEntidad"
        Me.btnNuevaEntidad.Size = New System.Drawing.Size(96, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevaEntidad, Nothing)
        Me.btnNuevaEntidad.TabIndex = 423423505
        Me.btnNuevaEntidad.Values.Text = "Nueva entidad"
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
        Me.JTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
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
        Me.JTab.Size = New System.Drawing.Size(1203, 135)
        Me.ToolTipController1.SetSuperTip(Me.JTab, Nothing)
        Me.JTab.TabIndex = 4324428
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage2, Me.UiTabPage1, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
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
        Me.UiTabPage2.Size = New System.Drawing.Size(1201, 113)
        Me.ToolTipController1.SetSuperTip(Me.UiTabPage2, Nothing)
        Me.UiTabPage2.TabIndex = 7777
        Me.UiTabPage2.Text = "Entidad facturable"
        '
        'txtContactoEntidad
        '
        Me.txtContactoEntidad.BackColor = System.Drawing.Color.White
        Me.txtContactoEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtContactoEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContactoEntidad.CbBuscarEntidad = "Cliente"
        Me.txtContactoEntidad.CbBuscarPosicion = 2
        Me.txtContactoEntidad.CbDecimals = CType(2, Byte)
        Me.txtContactoEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtContactoEntidad.CbEsRequerido = False
        Me.txtContactoEntidad.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtContactoEntidad.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.cmbIVA.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbIVA.CbBuscarEntidad = "tipiva"
        Me.cmbIVA.CbBuscarPosicion = 0
        Me.cmbIVA.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumerico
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
        Me.cmbIVA.Tag = "22"
        '
        'LabelEx16
        '
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.txtNuevoRazonSoc.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtNuevoRazonSoc.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.UiTabPage1.Size = New System.Drawing.Size(1201, 113)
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
        Me.txtLetra.CbFormat = CLPTextBox.tbFormats.Alfabetico
        Me.txtLetra.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.cmbTipIdentificador.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumerico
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
        Me.txtCIP.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtCIP.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.txtSS.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtSS.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.txtApe2Paciente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtApe2Paciente.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.txtApe1Paciente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtApe1Paciente.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.txtNomPaciente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtNomPaciente.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.txtNumIdentific.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtNumIdentific.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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
        Me.UiTabPage3.Size = New System.Drawing.Size(1201, 113)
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
        Me.txtDesEpisodio.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtDesEpisodio.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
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

    End Sub

End Class
