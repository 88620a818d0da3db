<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_ListadoFacturacion_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EA_ListadoFacturacion_T_General))
        Me.dtFechaDesde = New CLPDateTimePicker.DateTimePickerEx()
        Me.dtFechaHasta = New CLPDateTimePicker.DateTimePickerEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.BtnBuscarEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtEntidad = New CLPTextBox.TextBoxEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx4 = New CLPLabel.LabelEx()
        Me.txtProfesional = New CLPTextBox.TextBoxEx()
        Me.btnBuscarProfesional = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbNinguno = New System.Windows.Forms.RadioButton()
        Me.rbEntidadProfesional = New System.Windows.Forms.RadioButton()
        Me.rbProfesional = New System.Windows.Forms.RadioButton()
        Me.rbEntidad = New System.Windows.Forms.RadioButton()
        Me.gbEntidad = New System.Windows.Forms.GroupBox()
        Me.gbProfesional = New System.Windows.Forms.GroupBox()
        Me.gbCitas = New System.Windows.Forms.GroupBox()
        Me.rbNoRecepcionadas = New System.Windows.Forms.RadioButton()
        Me.rbRecepcionadas = New System.Windows.Forms.RadioButton()
        Me.rbTodas = New System.Windows.Forms.RadioButton()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarProfesional, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gbEntidad.SuspendLayout()
        Me.gbProfesional.SuspendLayout()
        Me.gbCitas.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Translucent
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        '
        'btnVerTodos
        '
        Me.btnVerTodos.FlatAppearance.BorderSize = 0
        Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnVerSeleccionados
        '
        Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
        Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnDesMarcarTodos
        '
        Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnEjecutarProceso
        '
        Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
        Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnHerramientas
        '
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'JTab
        '
        Me.JTab.Size = New System.Drawing.Size(933, 223)
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Solid
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.GroupBox2)
        Me.UiTabPage1.Controls.Add(Me.gbCitas)
        Me.UiTabPage1.Controls.Add(Me.gbEntidad)
        Me.UiTabPage1.Controls.Add(Me.gbProfesional)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscar)
        Me.UiTabPage1.Controls.Add(Me.LabelEx3)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.dtFechaDesde)
        Me.UiTabPage1.Controls.Add(Me.dtFechaHasta)
        Me.UiTabPage1.Size = New System.Drawing.Size(931, 201)
        Me.UiTabPage1.Text = "Facturación"
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFechaHasta, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFechaDesde, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx3, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnBuscar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.gbProfesional, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.gbEntidad, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.gbCitas, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(665, 23)
        Me.GroupBox1.Visible = False
        '
        'dtFechaDesde
        '
        Me.dtFechaDesde.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaDesde.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaDesde.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaDesde.Location = New System.Drawing.Point(16, 29)
        Me.dtFechaDesde.Name = "dtFechaDesde"
        Me.dtFechaDesde.Size = New System.Drawing.Size(96, 20)
        Me.dtFechaDesde.TabIndex = 1
        '
        'dtFechaHasta
        '
        Me.dtFechaHasta.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechaHasta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaHasta.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaHasta.Location = New System.Drawing.Point(126, 29)
        Me.dtFechaHasta.Name = "dtFechaHasta"
        Me.dtFechaHasta.Size = New System.Drawing.Size(96, 20)
        Me.dtFechaHasta.TabIndex = 2
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(36, 8)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx1.TabIndex = 108
        Me.LabelEx1.Text = "Entidad"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(15, 13)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx2.TabIndex = 109
        Me.LabelEx2.Text = "Fecha Desde"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(125, 13)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(76, 13)
        Me.LabelEx3.TabIndex = 110
        Me.LabelEx3.Text = "Fecha Hasta"
        '
        'BtnBuscarEntidad
        '
        Me.BtnBuscarEntidad.Location = New System.Drawing.Point(7, 22)
        Me.BtnBuscarEntidad.Name = "BtnBuscarEntidad"
        Me.BtnBuscarEntidad.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarEntidad.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntidad.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarEntidad.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntidad.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarEntidad.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarEntidad.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntidad.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntidad.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntidad.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntidad.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntidad.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntidad.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntidad.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntidad.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.TabIndex = 0
        Me.BtnBuscarEntidad.Tag = "EntFacturable"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarEntidad, "Buscar Paciente")
        Me.BtnBuscarEntidad.Values.Text = ""
        '
        'txtEntidad
        '
        Me.txtEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntidad.CbBuscarEntidad = "paciente"
        Me.txtEntidad.CbBuscarPosicion = CType(1, Short)
        Me.txtEntidad.CbDecimals = CType(2, Byte)
        Me.txtEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEntidad.CbEsRequerido = False
        Me.txtEntidad.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtEntidad.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtEntidad.CbUserValues = Nothing
        Me.txtEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEntidad.ForeColor = System.Drawing.Color.Red
        Me.txtEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEntidad.Location = New System.Drawing.Point(39, 23)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.ReadOnly = True
        Me.txtEntidad.Size = New System.Drawing.Size(327, 20)
        Me.txtEntidad.TabIndex = 10175
        Me.txtEntidad.Tag = "1"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(605, 118)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(90, 24)
        Me.BtnBuscar.TabIndex = 10178
        Me.BtnBuscar.Values.Text = "Buscar"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(37, 5)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(70, 13)
        Me.LabelEx4.TabIndex = 108
        Me.LabelEx4.Text = "Profesional"
        '
        'txtProfesional
        '
        Me.txtProfesional.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtProfesional.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtProfesional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfesional.CbBuscarEntidad = "paciente"
        Me.txtProfesional.CbBuscarPosicion = CType(1, Short)
        Me.txtProfesional.CbDecimals = CType(2, Byte)
        Me.txtProfesional.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtProfesional.CbEsRequerido = False
        Me.txtProfesional.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtProfesional.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtProfesional.CbUserValues = Nothing
        Me.txtProfesional.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtProfesional.ForeColor = System.Drawing.Color.Red
        Me.txtProfesional.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtProfesional.Location = New System.Drawing.Point(40, 20)
        Me.txtProfesional.Name = "txtProfesional"
        Me.txtProfesional.ReadOnly = True
        Me.txtProfesional.Size = New System.Drawing.Size(327, 20)
        Me.txtProfesional.TabIndex = 10175
        Me.txtProfesional.Tag = "1"
        '
        'btnBuscarProfesional
        '
        Me.btnBuscarProfesional.Location = New System.Drawing.Point(8, 19)
        Me.btnBuscarProfesional.Name = "btnBuscarProfesional"
        Me.btnBuscarProfesional.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarProfesional.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarProfesional.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarProfesional.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarProfesional.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarProfesional.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarProfesional.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarProfesional.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarProfesional.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarProfesional.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarProfesional.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarProfesional.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarProfesional.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarProfesional.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarProfesional.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarProfesional.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarProfesional.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarProfesional.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarProfesional.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarProfesional.TabIndex = 0
        Me.btnBuscarProfesional.Tag = "personal"
        Me.btnBuscarProfesional.Values.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.rbNinguno)
        Me.GroupBox2.Controls.Add(Me.rbEntidadProfesional)
        Me.GroupBox2.Controls.Add(Me.rbProfesional)
        Me.GroupBox2.Controls.Add(Me.rbEntidad)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(151, 105)
        Me.GroupBox2.TabIndex = 10179
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Buscar por : "
        '
        'rbNinguno
        '
        Me.rbNinguno.AutoSize = True
        Me.rbNinguno.Checked = True
        Me.rbNinguno.Location = New System.Drawing.Point(18, 85)
        Me.rbNinguno.Name = "rbNinguno"
        Me.rbNinguno.Size = New System.Drawing.Size(65, 17)
        Me.rbNinguno.TabIndex = 0
        Me.rbNinguno.TabStop = True
        Me.rbNinguno.Text = "Ninguno"
        Me.rbNinguno.UseVisualStyleBackColor = True
        '
        'rbEntidadProfesional
        '
        Me.rbEntidadProfesional.AutoSize = True
        Me.rbEntidadProfesional.Location = New System.Drawing.Point(18, 63)
        Me.rbEntidadProfesional.Name = "rbEntidadProfesional"
        Me.rbEntidadProfesional.Size = New System.Drawing.Size(124, 17)
        Me.rbEntidadProfesional.TabIndex = 0
        Me.rbEntidadProfesional.Text = "Entidad y Profesional"
        Me.rbEntidadProfesional.UseVisualStyleBackColor = True
        '
        'rbProfesional
        '
        Me.rbProfesional.AutoSize = True
        Me.rbProfesional.Location = New System.Drawing.Point(18, 41)
        Me.rbProfesional.Name = "rbProfesional"
        Me.rbProfesional.Size = New System.Drawing.Size(77, 17)
        Me.rbProfesional.TabIndex = 0
        Me.rbProfesional.Text = "Profesional"
        Me.rbProfesional.UseVisualStyleBackColor = True
        '
        'rbEntidad
        '
        Me.rbEntidad.AutoSize = True
        Me.rbEntidad.Location = New System.Drawing.Point(18, 19)
        Me.rbEntidad.Name = "rbEntidad"
        Me.rbEntidad.Size = New System.Drawing.Size(61, 17)
        Me.rbEntidad.TabIndex = 0
        Me.rbEntidad.Text = "Entidad"
        Me.rbEntidad.UseVisualStyleBackColor = True
        '
        'gbEntidad
        '
        Me.gbEntidad.BackColor = System.Drawing.Color.Transparent
        Me.gbEntidad.Controls.Add(Me.txtEntidad)
        Me.gbEntidad.Controls.Add(Me.LabelEx1)
        Me.gbEntidad.Controls.Add(Me.BtnBuscarEntidad)
        Me.gbEntidad.Location = New System.Drawing.Point(191, 69)
        Me.gbEntidad.Name = "gbEntidad"
        Me.gbEntidad.Size = New System.Drawing.Size(385, 47)
        Me.gbEntidad.TabIndex = 10180
        Me.gbEntidad.TabStop = False
        Me.gbEntidad.Visible = False
        '
        'gbProfesional
        '
        Me.gbProfesional.BackColor = System.Drawing.Color.Transparent
        Me.gbProfesional.Controls.Add(Me.txtProfesional)
        Me.gbProfesional.Controls.Add(Me.LabelEx4)
        Me.gbProfesional.Controls.Add(Me.btnBuscarProfesional)
        Me.gbProfesional.Location = New System.Drawing.Point(191, 118)
        Me.gbProfesional.Name = "gbProfesional"
        Me.gbProfesional.Size = New System.Drawing.Size(385, 47)
        Me.gbProfesional.TabIndex = 10181
        Me.gbProfesional.TabStop = False
        Me.gbProfesional.Visible = False
        '
        'gbCitas
        '
        Me.gbCitas.BackColor = System.Drawing.Color.Transparent
        Me.gbCitas.Controls.Add(Me.rbTodas)
        Me.gbCitas.Controls.Add(Me.rbRecepcionadas)
        Me.gbCitas.Controls.Add(Me.rbNoRecepcionadas)
        Me.gbCitas.Location = New System.Drawing.Point(231, 11)
        Me.gbCitas.Name = "gbCitas"
        Me.gbCitas.Size = New System.Drawing.Size(345, 43)
        Me.gbCitas.TabIndex = 10182
        Me.gbCitas.TabStop = False
        Me.gbCitas.Text = "Citas"
        '
        'rbNoRecepcionadas
        '
        Me.rbNoRecepcionadas.AutoSize = True
        Me.rbNoRecepcionadas.Location = New System.Drawing.Point(116, 17)
        Me.rbNoRecepcionadas.Name = "rbNoRecepcionadas"
        Me.rbNoRecepcionadas.Size = New System.Drawing.Size(112, 17)
        Me.rbNoRecepcionadas.TabIndex = 1
        Me.rbNoRecepcionadas.Tag = "NORECEPCIONADAS"
        Me.rbNoRecepcionadas.Text = "No recepcionadas"
        Me.rbNoRecepcionadas.UseVisualStyleBackColor = True
        '
        'rbRecepcionadas
        '
        Me.rbRecepcionadas.AutoSize = True
        Me.rbRecepcionadas.Location = New System.Drawing.Point(10, 17)
        Me.rbRecepcionadas.Name = "rbRecepcionadas"
        Me.rbRecepcionadas.Size = New System.Drawing.Size(100, 17)
        Me.rbRecepcionadas.TabIndex = 2
        Me.rbRecepcionadas.Tag = "RECEPCIONADAS"
        Me.rbRecepcionadas.Text = "Recepcionadas"
        Me.rbRecepcionadas.UseVisualStyleBackColor = True
        '
        'rbTodas
        '
        Me.rbTodas.AutoSize = True
        Me.rbTodas.Checked = True
        Me.rbTodas.Location = New System.Drawing.Point(234, 17)
        Me.rbTodas.Name = "rbTodas"
        Me.rbTodas.Size = New System.Drawing.Size(55, 17)
        Me.rbTodas.TabIndex = 2
        Me.rbTodas.TabStop = True
        Me.rbTodas.Tag = "TODAS"
        Me.rbTodas.Text = "Todas"
        Me.rbTodas.UseVisualStyleBackColor = True
        '
        'EA_ListadoFacturacion_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitTabPage = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.TipoEspacio.EspacioInferior
        Me.ClientSize = New System.Drawing.Size(933, 677)
        Me.Name = "EA_ListadoFacturacion_T_General"
        Me.Text = "EA_ListadoFacturacion_T_General"
        Me.tipoPantalla = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.enumTipoPantalla.h_g_b
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarProfesional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbEntidad.ResumeLayout(False)
        Me.gbEntidad.PerformLayout()
        Me.gbProfesional.ResumeLayout(False)
        Me.gbProfesional.PerformLayout()
        Me.gbCitas.ResumeLayout(False)
        Me.gbCitas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents dtFechaDesde As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFechaHasta As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents BtnBuscarEntidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnBuscarProfesional As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtProfesional As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNinguno As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntidadProfesional As System.Windows.Forms.RadioButton
    Friend WithEvents rbProfesional As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntidad As System.Windows.Forms.RadioButton
    Friend WithEvents gbEntidad As System.Windows.Forms.GroupBox
    Friend WithEvents gbProfesional As System.Windows.Forms.GroupBox
    Friend WithEvents gbCitas As System.Windows.Forms.GroupBox
    Friend WithEvents rbTodas As System.Windows.Forms.RadioButton
    Friend WithEvents rbRecepcionadas As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoRecepcionadas As System.Windows.Forms.RadioButton
End Class
