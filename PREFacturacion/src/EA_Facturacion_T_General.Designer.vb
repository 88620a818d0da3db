<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_Facturacion_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EA_Facturacion_T_General))
        Me.rbEntidad = New System.Windows.Forms.RadioButton
        Me.rbEntidadPac = New System.Windows.Forms.RadioButton
        Me.rbPaciente = New System.Windows.Forms.RadioButton
        Me.ToolTip = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.dtFecInicio = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.lblEntidad = New CLPLabel.LabelEx
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.dtFecFactura = New CLPDateTimePicker.DateTimePickerEx
        Me.txtContador = New CLPTextBox.TextBoxEx
        Me.lblContador = New CLPLabel.LabelEx
        Me.txtIdCfgContador = New CLPTextBox.TextBoxEx
        Me.BtnBuscarContador = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnBuscarBanco = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.txtBanco = New CLPTextBox.TextBoxEx
        Me.chkIgualados = New CLPCheckBox.CheckBoxEx
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarContador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.UseAlpha
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        Me.TlbTabla.Size = New System.Drawing.Size(946, 24)
        Me.ToolTip.SetSuperTip(Me.TlbTabla, Nothing)
        '
        'btnVerTodos
        '
        Me.btnVerTodos.FlatAppearance.BorderSize = 0
        Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnVerTodos, Nothing)
        '
        'btnVerSeleccionados
        '
        Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
        Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnVerSeleccionados, Nothing)
        '
        'btnDesMarcarTodos
        '
        Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnDesMarcarTodos, Nothing)
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnMarcarTodos, Nothing)
        '
        'btnEjecutarProceso
        '
        Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
        Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnEjecutarProceso, Nothing)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnImprimir, Nothing)
        '
        'btnHerramientas
        '
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnHerramientas, Nothing)
        '
        'JTab
        '
        Me.JTab.Size = New System.Drawing.Size(946, 147)
        Me.ToolTip.SetSuperTip(Me.JTab, Nothing)
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.BackwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.chkIgualados)
        Me.UiTabPage1.Controls.Add(Me.btnBuscar)
        Me.UiTabPage1.Controls.Add(Me.txtContador)
        Me.UiTabPage1.Controls.Add(Me.lblContador)
        Me.UiTabPage1.Controls.Add(Me.txtIdCfgContador)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarContador)
        Me.UiTabPage1.Controls.Add(Me.LabelEx4)
        Me.UiTabPage1.Controls.Add(Me.dtFecFactura)
        Me.UiTabPage1.Controls.Add(Me.lblEntidad)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.dtFecFin)
        Me.UiTabPage1.Controls.Add(Me.LabelEx9)
        Me.UiTabPage1.Controls.Add(Me.dtFecInicio)
        Me.UiTabPage1.Controls.Add(Me.txtBanco)
        Me.UiTabPage1.Controls.Add(Me.LabelEx5)
        Me.UiTabPage1.Controls.Add(Me.btnBuscarBanco)
        Me.UiTabPage1.Key = "devolucion"
        Me.UiTabPage1.Size = New System.Drawing.Size(944, 125)
        Me.ToolTip.SetSuperTip(Me.UiTabPage1, Nothing)
        Me.UiTabPage1.Text = "Facturación"
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnBuscarBanco, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx5, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.txtBanco, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFecInicio, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx9, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFecFin, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.lblEntidad, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFecFactura, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx4, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnBuscarContador, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.txtIdCfgContador, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.lblContador, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.txtContador, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.chkIgualados, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbEntidadPac)
        Me.GroupBox1.Controls.Add(Me.rbEntidad)
        Me.GroupBox1.Controls.Add(Me.rbPaciente)
        Me.GroupBox1.Location = New System.Drawing.Point(939, 21)
        Me.GroupBox1.Size = New System.Drawing.Size(209, 65)
        Me.ToolTip.SetSuperTip(Me.GroupBox1, Nothing)
        Me.GroupBox1.Text = "Generar facturas por :"
        Me.GroupBox1.Visible = False
        Me.GroupBox1.Controls.SetChildIndex(Me.rbPaciente, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbEntidad, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbEntidadPac, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbDefecto, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbCliente, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbFinanciero, 0)
        '
        'rbCliente
        '
        Me.rbCliente.Location = New System.Drawing.Point(790, 112)
        Me.ToolTip.SetSuperTip(Me.rbCliente, Nothing)
        Me.rbCliente.Visible = False
        '
        'rbFinanciero
        '
        Me.rbFinanciero.Location = New System.Drawing.Point(791, 112)
        Me.ToolTip.SetSuperTip(Me.rbFinanciero, Nothing)
        Me.rbFinanciero.Visible = False
        '
        'rbDefecto
        '
        Me.rbDefecto.Checked = False
        Me.rbDefecto.Location = New System.Drawing.Point(791, 112)
        Me.ToolTip.SetSuperTip(Me.rbDefecto, Nothing)
        Me.rbDefecto.TabStop = False
        Me.rbDefecto.Visible = False
        '
        'rbEntidad
        '
        Me.rbEntidad.AutoSize = True
        Me.rbEntidad.Checked = True
        Me.rbEntidad.Location = New System.Drawing.Point(6, 20)
        Me.rbEntidad.Name = "rbEntidad"
        Me.rbEntidad.Size = New System.Drawing.Size(67, 17)
        Me.ToolTip.SetSuperTip(Me.rbEntidad, Nothing)
        Me.rbEntidad.TabIndex = 3
        Me.rbEntidad.TabStop = True
        Me.rbEntidad.Text = "Entidad"
        Me.rbEntidad.UseVisualStyleBackColor = True
        '
        'rbEntidadPac
        '
        Me.rbEntidadPac.AutoSize = True
        Me.rbEntidadPac.Location = New System.Drawing.Point(26, 38)
        Me.rbEntidadPac.Name = "rbEntidadPac"
        Me.rbEntidadPac.Size = New System.Drawing.Size(129, 17)
        Me.ToolTip.SetSuperTip(Me.rbEntidadPac, Nothing)
        Me.rbEntidadPac.TabIndex = 3
        Me.rbEntidadPac.TabStop = True
        Me.rbEntidadPac.Text = "Entidad y paciente"
        Me.rbEntidadPac.UseVisualStyleBackColor = True
        '
        'rbPaciente
        '
        Me.rbPaciente.AutoSize = True
        Me.rbPaciente.Location = New System.Drawing.Point(81, 20)
        Me.rbPaciente.Name = "rbPaciente"
        Me.rbPaciente.Size = New System.Drawing.Size(74, 17)
        Me.ToolTip.SetSuperTip(Me.rbPaciente, Nothing)
        Me.rbPaciente.TabIndex = 3
        Me.rbPaciente.TabStop = True
        Me.rbPaciente.Text = "Paciente"
        Me.rbPaciente.UseVisualStyleBackColor = True
        '
        'ToolTip
        '
        Me.ToolTip.Rounded = True
        Me.ToolTip.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(8, 7)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(38, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx9, Nothing)
        Me.LabelEx9.TabIndex = 10239
        Me.LabelEx9.Text = "Inicio"
        '
        'dtFecInicio
        '
        Me.dtFecInicio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecInicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecInicio.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecInicio.Location = New System.Drawing.Point(11, 21)
        Me.dtFecInicio.Name = "dtFecInicio"
        Me.dtFecInicio.Size = New System.Drawing.Size(93, 20)
        Me.ToolTip.SetSuperTip(Me.dtFecInicio, Nothing)
        Me.dtFecInicio.TabIndex = 10238
        Me.dtFecInicio.Tag = "3"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(109, 7)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(23, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx2, Nothing)
        Me.LabelEx2.TabIndex = 10241
        Me.LabelEx2.Text = "Fin"
        '
        'dtFecFin
        '
        Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFin.Location = New System.Drawing.Point(112, 21)
        Me.dtFecFin.Name = "dtFecFin"
        Me.dtFecFin.Size = New System.Drawing.Size(93, 20)
        Me.ToolTip.SetSuperTip(Me.dtFecFin, Nothing)
        Me.dtFecFin.TabIndex = 10240
        Me.dtFecFin.Tag = "3"
        '
        'lblEntidad
        '
        Me.lblEntidad.AutoSize = True
        Me.lblEntidad.BackColor = System.Drawing.Color.Transparent
        Me.lblEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEntidad.Location = New System.Drawing.Point(938, 40)
        Me.lblEntidad.Name = "lblEntidad"
        Me.lblEntidad.Size = New System.Drawing.Size(110, 13)
        Me.ToolTip.SetSuperTip(Me.lblEntidad, Nothing)
        Me.lblEntidad.TabIndex = 10245
        Me.lblEntidad.Text = "Entidad facturable"
        Me.lblEntidad.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(9, 55)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(84, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx4, Nothing)
        Me.LabelEx4.TabIndex = 10247
        Me.LabelEx4.Text = "Fecha factura"
        '
        'dtFecFactura
        '
        Me.dtFecFactura.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFactura.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFactura.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFactura.Location = New System.Drawing.Point(12, 69)
        Me.dtFecFactura.Name = "dtFecFactura"
        Me.dtFecFactura.Size = New System.Drawing.Size(93, 20)
        Me.ToolTip.SetSuperTip(Me.dtFecFactura, Nothing)
        Me.dtFecFactura.TabIndex = 10246
        Me.dtFecFactura.Tag = "3"
        '
        'txtContador
        '
        Me.txtContador.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtContador.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtContador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContador.CbBuscarEntidad = "Cliente"
        Me.txtContador.CbBuscarPosicion = 2
        Me.txtContador.CbDecimals = CType(2, Byte)
        Me.txtContador.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtContador.CbEsRequerido = False
        Me.txtContador.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtContador.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtContador.CbUserValues = Nothing
        Me.txtContador.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtContador.ForeColor = System.Drawing.Color.Red
        Me.txtContador.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtContador.Location = New System.Drawing.Point(150, 69)
        Me.txtContador.Name = "txtContador"
        Me.txtContador.ReadOnly = True
        Me.txtContador.Size = New System.Drawing.Size(198, 20)
        Me.ToolTip.SetSuperTip(Me.txtContador, Nothing)
        Me.txtContador.TabIndex = 10249
        Me.txtContador.Tag = "5"
        '
        'lblContador
        '
        Me.lblContador.AutoSize = True
        Me.lblContador.BackColor = System.Drawing.Color.Transparent
        Me.lblContador.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblContador.Location = New System.Drawing.Point(147, 55)
        Me.lblContador.Name = "lblContador"
        Me.lblContador.Size = New System.Drawing.Size(59, 13)
        Me.ToolTip.SetSuperTip(Me.lblContador, Nothing)
        Me.lblContador.TabIndex = 10251
        Me.lblContador.Text = "Contador"
        '
        'txtIdCfgContador
        '
        Me.txtIdCfgContador.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIdCfgContador.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIdCfgContador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdCfgContador.CbBuscarEntidad = "Cliente"
        Me.txtIdCfgContador.CbBuscarPosicion = 0
        Me.txtIdCfgContador.CbDecimals = CType(2, Byte)
        Me.txtIdCfgContador.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtIdCfgContador.CbEsRequerido = False
        Me.txtIdCfgContador.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtIdCfgContador.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtIdCfgContador.CbUserValues = Nothing
        Me.txtIdCfgContador.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtIdCfgContador.ForeColor = System.Drawing.Color.Red
        Me.txtIdCfgContador.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtIdCfgContador.Location = New System.Drawing.Point(150, 69)
        Me.txtIdCfgContador.Name = "txtIdCfgContador"
        Me.txtIdCfgContador.ReadOnly = True
        Me.txtIdCfgContador.Size = New System.Drawing.Size(58, 20)
        Me.ToolTip.SetSuperTip(Me.txtIdCfgContador, Nothing)
        Me.txtIdCfgContador.TabIndex = 10250
        Me.txtIdCfgContador.Tag = "5"
        '
        'BtnBuscarContador
        '
        Me.BtnBuscarContador.Location = New System.Drawing.Point(120, 68)
        Me.BtnBuscarContador.Name = "BtnBuscarContador"
        Me.BtnBuscarContador.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarContador.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarContador.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarContador.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarContador.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarContador.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarContador.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarContador.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarContador.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarContador.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarContador.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarContador.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarContador.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarContador.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarContador.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarContador.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarContador.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarContador.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarContador.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarContador.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTip.SetSuperTip(Me.BtnBuscarContador, Nothing)
        Me.BtnBuscarContador.TabIndex = 10248
        Me.BtnBuscarContador.Tag = "Contador"
        Me.ToolTip.SetTitle(Me.BtnBuscarContador, "Cuadro de búsqueda")
        Me.ToolTip.SetToolTip(Me.BtnBuscarContador, "Busca un cliente para realizar el traspaso del prestamo")
        Me.ToolTip.SetToolTipIconType(Me.BtnBuscarContador, DevExpress.Utils.ToolTipIconType.Information)
        Me.BtnBuscarContador.Values.Text = ""
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(385, 18)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(99, 24)
        Me.ToolTip.SetSuperTip(Me.btnBuscar, Nothing)
        Me.btnBuscar.TabIndex = 10252
        Me.btnBuscar.Values.Text = "Buscar citas"
        '
        'btnBuscarBanco
        '
        Me.btnBuscarBanco.Location = New System.Drawing.Point(355, 68)
        Me.btnBuscarBanco.Name = "btnBuscarBanco"
        Me.btnBuscarBanco.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarBanco.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarBanco.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarBanco.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarBanco.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarBanco.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarBanco.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarBanco.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarBanco.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarBanco.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarBanco.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarBanco.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarBanco.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarBanco.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarBanco.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarBanco.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.btnBuscarBanco.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarBanco.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarBanco.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarBanco.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.ToolTip.SetSuperTip(Me.btnBuscarBanco, Nothing)
        Me.btnBuscarBanco.TabIndex = 10235
        Me.btnBuscarBanco.Tag = "Cliente"
        Me.btnBuscarBanco.Values.Text = ""
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(382, 54)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(80, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx5, Nothing)
        Me.LabelEx5.TabIndex = 10237
        Me.LabelEx5.Text = "Banco propio"
        '
        'txtBanco
        '
        Me.txtBanco.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtBanco.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBanco.CbBuscarEntidad = "Cliente"
        Me.txtBanco.CbBuscarPosicion = 2
        Me.txtBanco.CbDecimals = CType(2, Byte)
        Me.txtBanco.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBanco.CbEsRequerido = False
        Me.txtBanco.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtBanco.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtBanco.CbUserValues = Nothing
        Me.txtBanco.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBanco.ForeColor = System.Drawing.Color.Red
        Me.txtBanco.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtBanco.Location = New System.Drawing.Point(385, 69)
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.ReadOnly = True
        Me.txtBanco.Size = New System.Drawing.Size(302, 20)
        Me.ToolTip.SetSuperTip(Me.txtBanco, Nothing)
        Me.txtBanco.TabIndex = 10236
        Me.txtBanco.Tag = "5"
        '
        'chkIgualados
        '
        Me.chkIgualados.BackColor = System.Drawing.Color.Transparent
        Me.chkIgualados.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkIgualados.Location = New System.Drawing.Point(249, 18)
        Me.chkIgualados.Name = "chkIgualados"
        Me.chkIgualados.Size = New System.Drawing.Size(99, 23)
        Me.ToolTip.SetSuperTip(Me.chkIgualados, Nothing)
        Me.chkIgualados.TabIndex = 10253
        Me.chkIgualados.Tag = "7"
        Me.chkIgualados.Text = "IGUALADOS"
        Me.chkIgualados.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'EA_Facturacion_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitTabPage = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.TipoEspacio.ENTRECONTROLES
        Me.ClientSize = New System.Drawing.Size(946, 804)
        Me.Name = "EA_Facturacion_T_General"
        Me.ToolTip.SetSuperTip(Me, Nothing)
        Me.Text = "EA_Devolucion_T_General"
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarContador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbEntidad As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntidadPac As System.Windows.Forms.RadioButton
    Friend WithEvents rbPaciente As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip As DevExpress.Utils.ToolTipController
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents dtFecFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents dtFecInicio As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents lblEntidad As CLPLabel.LabelEx
    Friend WithEvents txtContador As CLPTextBox.TextBoxEx
    Friend WithEvents lblContador As CLPLabel.LabelEx
    Friend WithEvents txtIdCfgContador As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarContador As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents dtFecFactura As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtBanco As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents btnBuscarBanco As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkIgualados As CLPCheckBox.CheckBoxEx
End Class
