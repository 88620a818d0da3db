Partial Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup2 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup3 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup4 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAgendaMedicoHC))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.Calendario = New Pabo.Calendar.MonthCalendar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.BntRelaciones = New Janus.Windows.ButtonBar.ButtonBar
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.GCCitas = New DevExpress.XtraGrid.GridControl
        Me.CmTDBGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfigurarStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DiseñosTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.VerOcultarColumnasTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CambiarFechaTStripMtem = New System.Windows.Forms.ToolStripMenuItem
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnTituloCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnActualizar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnImprimir = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnLimpiar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOcultarCal = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCopiar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCortar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnPegar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.GCPersonal = New DevExpress.XtraGrid.GridControl
        Me.GVPersonal = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.DateItem1 = New Pabo.Calendar.DateItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnDigitalizar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmTDBGrid.SuspendLayout()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTituloCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.btnActualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLimpiar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCopiar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCortar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnPegar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDigitalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Calendario
        '
        Me.Calendario.ActiveMonth.Month = 8
        Me.Calendario.ActiveMonth.Year = 2007
        Me.Calendario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Calendario.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Calendario.Culture = New System.Globalization.CultureInfo("es-ES")
        Me.Calendario.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Calendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendario.ExtendedSelectionKey = Pabo.Calendar.mcExtendedSelectionKey.None
        Me.Calendario.FirstDayOfWeek = 2
        Me.Calendario.Footer.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Footer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Footer.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Header.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Calendario.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Header.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Header.TextColor = System.Drawing.Color.White
        Me.Calendario.Header.YearSelectors = True
        Me.Calendario.ImageList = Nothing
        Me.Calendario.Location = New System.Drawing.Point(0, 0)
        Me.Calendario.MaxDate = New Date(2030, 7, 11, 0, 0, 0, 0)
        Me.Calendario.MinDate = New Date(1990, 7, 11, 0, 0, 0, 0)
        Me.Calendario.Month.BackgroundImage = Nothing
        Me.Calendario.Month.BorderStyles.Focus = System.Windows.Forms.ButtonBorderStyle.None
        Me.Calendario.Month.BorderStyles.Selected = System.Windows.Forms.ButtonBorderStyle.Outset
        Me.Calendario.Month.Colors.Days.BackColor1 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Month.Colors.Days.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.Colors.Focus.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Calendario.Month.Colors.Focus.Border = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Calendario.Month.Colors.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.Colors.Selected.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Calendario.Month.Colors.Selected.Border = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.Calendario.Month.Colors.Trailing.BackColor1 = System.Drawing.Color.Transparent
        Me.Calendario.Month.Colors.Weekend.BackColor1 = System.Drawing.Color.Tomato
        Me.Calendario.Month.Colors.Weekend.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.DateFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Month.TextAlign = CType(2, Pabo.Calendar.mcItemAlign)
        Me.Calendario.Month.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Name = "Calendario"
        Me.Calendario.SelectButton = System.Windows.Forms.MouseButtons.XButton2
        Me.Calendario.SelectionMode = CType(1, Pabo.Calendar.mcSelectionMode)
        Me.Calendario.SelectTrailingDates = False
        Me.Calendario.Size = New System.Drawing.Size(168, 249)
        Me.ToolTipController1.SetSuperTip(Me.Calendario, Nothing)
        Me.Calendario.TabIndex = 0
        Me.Calendario.TodayColor = System.Drawing.Color.Transparent
        Me.Calendario.Weekdays.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Weekdays.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Weekdays.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Weekdays.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Calendario.Weeknumbers.BorderColor = System.Drawing.Color.Transparent
        Me.Calendario.Weeknumbers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Weeknumbers.GradientMode = CType(2, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Weeknumbers.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1.Panel1, Nothing)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.KryptonPanelToolBarFicha)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1.Panel2, Nothing)
        Me.SplitContainer1.Size = New System.Drawing.Size(1145, 793)
        Me.SplitContainer1.SplitterDistance = 168
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1, Nothing)
        Me.SplitContainer1.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Calendario)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel1, Nothing)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.BntRelaciones)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel2, Nothing)
        Me.SplitContainer2.Size = New System.Drawing.Size(168, 793)
        Me.SplitContainer2.SplitterDistance = 249
        Me.SplitContainer2.SplitterWidth = 6
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2, Nothing)
        Me.SplitContainer2.TabIndex = 0
        '
        'BntRelaciones
        '
        Me.BntRelaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.BntRelaciones.BlendColor = System.Drawing.Color.Transparent
        Me.BntRelaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BntRelaciones.DragStyle = CType(1, Janus.Windows.ButtonBar.DragStyle)
        Me.BntRelaciones.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BntRelaciones.ForeColor = System.Drawing.SystemColors.ControlText
        ButtonBarGroup1.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        ButtonBarGroup1.FormatStyle.BackColorAlphaMode = CType(1, Janus.Windows.ButtonBar.AlphaMode)
        ButtonBarGroup1.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup1.ItemsFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        ButtonBarGroup1.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup1.Key = "AgendasVisibles"
        ButtonBarGroup1.Text = "Agendas Visibles"
        ButtonBarGroup1.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup1.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup2.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup2.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup2.Key = "LeyendaPersonalizada"
        ButtonBarGroup2.Text = "Leyenda Personalizada"
        ButtonBarGroup2.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup2.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup3.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup3.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup3.Key = "Personal"
        ButtonBarGroup3.Text = "Personal"
        ButtonBarGroup3.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup3.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup4.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup4.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup4.Key = "LeyendaCalendario"
        ButtonBarGroup4.Text = "Leyenda Calendario"
        ButtonBarGroup4.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup4.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        Me.BntRelaciones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1, ButtonBarGroup2, ButtonBarGroup3, ButtonBarGroup4})
        Me.BntRelaciones.GroupsFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BntRelaciones.GroupsFormatStyle.BackColorGradient = System.Drawing.Color.White
        Me.BntRelaciones.GroupsFormatStyle.BackgroundGradientMode = CType(3, Janus.Windows.ButtonBar.BackgroundGradientMode)
        Me.BntRelaciones.GroupsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntRelaciones.ItemsFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BntRelaciones.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BntRelaciones.ItemsFormatStyle.FontBold = CType(2, Janus.Windows.ButtonBar.TriState)
        Me.BntRelaciones.ItemsFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.BntRelaciones.Location = New System.Drawing.Point(0, 0)
        Me.BntRelaciones.Name = "BntRelaciones"
        Me.BntRelaciones.ScrollLocation = CType(0, Janus.Windows.ButtonBar.ScrollLocation)
        Me.BntRelaciones.SelectedItemFormatStyle.BackColor = System.Drawing.Color.Orange
        Me.BntRelaciones.SelectedItemFormatStyle.BackgroundGradientMode = CType(1, Janus.Windows.ButtonBar.BackgroundGradientMode)
        Me.BntRelaciones.SelectionArea = CType(1, Janus.Windows.ButtonBar.SelectionArea)
        Me.BntRelaciones.Size = New System.Drawing.Size(168, 538)
        Me.ToolTipController1.SetSuperTip(Me.BntRelaciones, Nothing)
        Me.BntRelaciones.TabIndex = 3
        Me.BntRelaciones.Text = "ButtonBar2"
        Me.BntRelaciones.ThemedAreas = CType(23, Janus.Windows.ButtonBar.ThemedArea)
        Me.BntRelaciones.VisualStyleAreas.BackgroundStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.ControlBorderStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.GroupsStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.ItemsStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GCCitas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnTituloCitas)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer3.Panel1, Nothing)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.GCPersonal)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer3.Panel2, Nothing)
        Me.SplitContainer3.Size = New System.Drawing.Size(973, 765)
        Me.SplitContainer3.SplitterDistance = 621
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer3, Nothing)
        Me.SplitContainer3.TabIndex = 32
        '
        'GCCitas
        '
        Me.GCCitas.ContextMenuStrip = Me.CmTDBGrid
        Me.GCCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(0, 20)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(973, 601)
        Me.GCCitas.TabIndex = 32
        Me.GCCitas.ToolTipController = Me.ToolTipController1
        Me.GCCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitas, Me.LayoutView1})
        '
        'CmTDBGrid
        '
        Me.CmTDBGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmTDBGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurarStripMItem, Me.DiseñosTStripMItem, Me.ToolStripSeparator1, Me.VerOcultarColumnasTStripMItem, Me.ToolStripSeparator3, Me.CambiarFechaTStripMtem})
        Me.CmTDBGrid.Name = "CmRaton"
        Me.CmTDBGrid.Size = New System.Drawing.Size(179, 104)
        Me.ToolTipController1.SetSuperTip(Me.CmTDBGrid, Nothing)
        '
        'ConfigurarStripMItem
        '
        Me.ConfigurarStripMItem.Image = CType(resources.GetObject("ConfigurarStripMItem.Image"), System.Drawing.Image)
        Me.ConfigurarStripMItem.Name = "ConfigurarStripMItem"
        Me.ConfigurarStripMItem.Size = New System.Drawing.Size(178, 22)
        Me.ConfigurarStripMItem.Text = "Config. Diseños"
        '
        'DiseñosTStripMItem
        '
        Me.DiseñosTStripMItem.Image = CType(resources.GetObject("DiseñosTStripMItem.Image"), System.Drawing.Image)
        Me.DiseñosTStripMItem.Name = "DiseñosTStripMItem"
        Me.DiseñosTStripMItem.Size = New System.Drawing.Size(178, 22)
        Me.DiseñosTStripMItem.Text = "Diseños"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(175, 6)
        '
        'VerOcultarColumnasTStripMItem
        '
        Me.VerOcultarColumnasTStripMItem.Image = CType(resources.GetObject("VerOcultarColumnasTStripMItem.Image"), System.Drawing.Image)
        Me.VerOcultarColumnasTStripMItem.Name = "VerOcultarColumnasTStripMItem"
        Me.VerOcultarColumnasTStripMItem.Size = New System.Drawing.Size(178, 22)
        Me.VerOcultarColumnasTStripMItem.Text = "Ver/Ocultar Columnas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(175, 6)
        '
        'CambiarFechaTStripMtem
        '
        Me.CambiarFechaTStripMtem.Image = CType(resources.GetObject("CambiarFechaTStripMtem.Image"), System.Drawing.Image)
        Me.CambiarFechaTStripMtem.Name = "CambiarFechaTStripMtem"
        Me.CambiarFechaTStripMtem.Size = New System.Drawing.Size(178, 22)
        Me.CambiarFechaTStripMtem.Text = "Cambiar fecha"
        '
        'GVCitas
        '
        Me.GVCitas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVCitas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.Empty.Options.UseBackColor = True
        Me.GVCitas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVCitas.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVCitas.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitas.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedRow.Options.UseFont = True
        Me.GVCitas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVCitas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVCitas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupRow.Options.UseFont = True
        Me.GVCitas.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVCitas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVCitas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVCitas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitas.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.OddRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVCitas.Appearance.Preview.Options.UseBackColor = True
        Me.GVCitas.Appearance.Preview.Options.UseForeColor = True
        Me.GVCitas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.Row.Options.UseBackColor = True
        Me.GVCitas.Appearance.Row.Options.UseForeColor = True
        Me.GVCitas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVCitas.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseFont = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.VertLine.Options.UseBackColor = True
        Me.GVCitas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVCitas.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.Name = "GVCitas"
        Me.GVCitas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitas.OptionsBehavior.Editable = False
        Me.GVCitas.OptionsCustomization.AllowRowSizing = True
        Me.GVCitas.OptionsCustomization.AllowSort = False
        Me.GVCitas.OptionsDetail.EnableMasterViewMode = False
        Me.GVCitas.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVCitas.OptionsPrint.AutoWidth = False
        Me.GVCitas.OptionsPrint.ExpandAllGroups = False
        Me.GVCitas.OptionsPrint.PrintDetails = True
        Me.GVCitas.OptionsPrint.PrintFilterInfo = True
        Me.GVCitas.OptionsPrint.UsePrintStyles = True
        Me.GVCitas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVCitas.OptionsSelection.MultiSelect = True
        Me.GVCitas.OptionsView.ColumnAutoWidth = False
        Me.GVCitas.OptionsView.EnableAppearanceEvenRow = True
        Me.GVCitas.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVCitas.OptionsView.RowAutoHeight = True
        Me.GVCitas.OptionsView.ShowAutoFilterRow = True
        Me.GVCitas.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVCitas.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVCitas.OptionsView.ShowFooter = True
        Me.GVCitas.OptionsView.ShowGroupedColumns = True
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.ViewCaption = "Personal"
        '
        'btnTituloCitas
        '
        Me.btnTituloCitas.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTituloCitas.Enabled = False
        Me.btnTituloCitas.Location = New System.Drawing.Point(0, 0)
        Me.btnTituloCitas.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTituloCitas.Name = "btnTituloCitas"
        Me.btnTituloCitas.Size = New System.Drawing.Size(973, 20)
        Me.btnTituloCitas.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnTituloCitas.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.btnTituloCitas.StateCommon.Back.ColorStyle = CType(12, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnTituloCitas.StateCommon.Content.Padding = New System.Windows.Forms.Padding(0, -2, 0, 0)
        Me.btnTituloCitas.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTituloCitas.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnTituloCitas.StateDisabled.Content.ShortText.Color1 = System.Drawing.Color.MidnightBlue
        Me.btnTituloCitas.StateDisabled.Content.ShortText.Color2 = System.Drawing.Color.MidnightBlue
        Me.btnTituloCitas.StateDisabled.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.SetSuperTip(Me.btnTituloCitas, Nothing)
        Me.btnTituloCitas.TabIndex = 34
        Me.btnTituloCitas.Values.Text = "Citas establecidas para la fecha:  "
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnActualizar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnImprimir)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnLimpiar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnDigitalizar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnOcultarCal)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCopiar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCortar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnPegar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(973, 28)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.ToolTipController1.SetSuperTip(Me.KryptonPanelToolBarFicha, Nothing)
        Me.KryptonPanelToolBarFicha.TabIndex = 10
        '
        'btnActualizar
        '
        Me.btnActualizar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnActualizar.Location = New System.Drawing.Point(622, 2)
        Me.btnActualizar.Margin = New System.Windows.Forms.Padding(1)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnActualizar.Size = New System.Drawing.Size(73, 24)
        Me.btnActualizar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnActualizar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnActualizar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnActualizar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnActualizar.StateCommon.Back.Image = CType(resources.GetObject("btnActualizar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnActualizar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnActualizar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnActualizar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnActualizar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnActualizar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnActualizar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnActualizar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnActualizar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnActualizar.StateNormal.Back.Image = CType(resources.GetObject("btnActualizar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnActualizar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnActualizar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnActualizar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnActualizar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnActualizar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnActualizar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnActualizar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnActualizar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnActualizar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnActualizar.StatePressed.Back.Image = CType(resources.GetObject("btnActualizar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnActualizar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnActualizar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnActualizar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.btnActualizar.StateTracking.Back.Image = CType(resources.GetObject("btnActualizar.StateTracking.Back.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnActualizar, Nothing)
        Me.btnActualizar.TabIndex = 16
        Me.btnActualizar.Values.Text = "Actualizar"
        '
        'btnImprimir
        '
        Me.btnImprimir.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.Location = New System.Drawing.Point(517, 2)
        Me.btnImprimir.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnImprimir.Size = New System.Drawing.Size(103, 24)
        Me.btnImprimir.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimir.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimir.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnImprimir.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimir.StateCommon.Back.Image = CType(resources.GetObject("btnImprimir.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimir.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimir.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimir.StateNormal.Back.Image = CType(resources.GetObject("btnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimir.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnImprimir.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnImprimir.StatePressed.Back.Image = CType(resources.GetObject("btnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnImprimir.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnImprimir.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.btnImprimir.StateTracking.Back.Image = CType(resources.GetObject("btnImprimir.StateTracking.Back.Image"), System.Drawing.Image)
        Me.ToolTipController1.SetSuperTip(Me.btnImprimir, Nothing)
        Me.btnImprimir.TabIndex = 16
        Me.btnImprimir.Values.Text = "Imprimir Citas"
        '
        'btnLimpiar
        '
        Me.btnLimpiar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnLimpiar.Enabled = False
        Me.btnLimpiar.Location = New System.Drawing.Point(217, 2)
        Me.btnLimpiar.Margin = New System.Windows.Forms.Padding(1)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnLimpiar.Size = New System.Drawing.Size(58, 24)
        Me.btnLimpiar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnLimpiar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnLimpiar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnLimpiar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnLimpiar.StateCommon.Back.Image = CType(resources.GetObject("btnLimpiar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnLimpiar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnLimpiar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnLimpiar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnLimpiar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnLimpiar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnLimpiar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnLimpiar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnLimpiar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnLimpiar.StateNormal.Back.Image = CType(resources.GetObject("btnLimpiar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnLimpiar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnLimpiar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnLimpiar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnLimpiar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnLimpiar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnLimpiar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnLimpiar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnLimpiar.StatePressed.Back.Image = CType(resources.GetObject("btnLimpiar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnLimpiar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnLimpiar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.ToolTipController1.SetSuperTip(Me.btnLimpiar, Nothing)
        Me.btnLimpiar.TabIndex = 15
        Me.btnLimpiar.Values.Text = "Limpiar"
        '
        'btnOcultarCal
        '
        Me.btnOcultarCal.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOcultarCal.Location = New System.Drawing.Point(281, 2)
        Me.btnOcultarCal.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOcultarCal.Name = "btnOcultarCal"
        Me.btnOcultarCal.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnOcultarCal.Size = New System.Drawing.Size(118, 24)
        Me.btnOcultarCal.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnOcultarCal.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnOcultarCal.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnOcultarCal.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarCal.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarCal.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarCal.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnOcultarCal.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarCal.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnOcultarCal.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnOcultarCal.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnOcultarCal.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnOcultarCal.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnOcultarCal.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarCal.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarCal.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarCal.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnOcultarCal.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarCal.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnOcultarCal.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnOcultarCal.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnOcultarCal.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnOcultarCal.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarCal.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnOcultarCal.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarCal.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnOcultarCal, Nothing)
        Me.btnOcultarCal.TabIndex = 13
        Me.btnOcultarCal.Values.Text = "Ocultar calendario"
        '
        'TBtnCopiar
        '
        Me.TBtnCopiar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCopiar.Enabled = False
        Me.TBtnCopiar.Location = New System.Drawing.Point(702, 2)
        Me.TBtnCopiar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCopiar.Name = "TBtnCopiar"
        Me.TBtnCopiar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnCopiar.Size = New System.Drawing.Size(57, 24)
        Me.TBtnCopiar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCopiar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCopiar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCopiar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCopiar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCopiar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCopiar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCopiar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCopiar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCopiar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCopiar.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.TBtnCopiar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCopiar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCopiar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCopiar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCopiar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.ToolTipController1.SetSuperTip(Me.TBtnCopiar, Nothing)
        Me.TBtnCopiar.TabIndex = 9
        Me.TBtnCopiar.Values.Text = "Copiar"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton1.Enabled = False
        Me.KryptonButton1.Location = New System.Drawing.Point(407, 2)
        Me.KryptonButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.KryptonButton1.Size = New System.Drawing.Size(107, 24)
        Me.KryptonButton1.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonButton1.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonButton1.StateCommon.Back.Image = CType(resources.GetObject("KryptonButton1.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.KryptonButton1.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonButton1.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonButton1.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonButton1.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.KryptonButton1.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.KryptonButton1.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonButton1.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonButton1.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonButton1.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonButton1.StatePressed.Back.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.KryptonButton1.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.KryptonButton1, Nothing)
        Me.KryptonButton1.TabIndex = 10
        Me.KryptonButton1.Values.Text = "Config. Leyendas"
        '
        'TBtnCortar
        '
        Me.TBtnCortar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCortar.Enabled = False
        Me.TBtnCortar.Location = New System.Drawing.Point(767, 2)
        Me.TBtnCortar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCortar.Name = "TBtnCortar"
        Me.TBtnCortar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnCortar.Size = New System.Drawing.Size(56, 24)
        Me.TBtnCortar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCortar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCortar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCortar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCortar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCortar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCortar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCortar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCortar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCortar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCortar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCortar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCortar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCortar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCortar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCortar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCortar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCortar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.ToolTipController1.SetSuperTip(Me.TBtnCortar, Nothing)
        Me.TBtnCortar.TabIndex = 9
        Me.TBtnCortar.Values.Text = "Cortar"
        '
        'TBtnPegar
        '
        Me.TBtnPegar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnPegar.Enabled = False
        Me.TBtnPegar.Location = New System.Drawing.Point(827, 2)
        Me.TBtnPegar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnPegar.Name = "TBtnPegar"
        Me.TBtnPegar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnPegar.Size = New System.Drawing.Size(57, 24)
        Me.TBtnPegar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnPegar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StateCommon.Back.Image = CType(resources.GetObject("TBtnPegar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnPegar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnPegar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnPegar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnPegar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnPegar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnPegar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StateNormal.Back.Image = CType(resources.GetObject("TBtnPegar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnPegar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnPegar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnPegar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnPegar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnPegar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnPegar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnPegar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnPegar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.ToolTipController1.SetSuperTip(Me.TBtnPegar, Nothing)
        Me.TBtnPegar.TabIndex = 9
        Me.TBtnPegar.Values.Text = "Pegar"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Enabled = False
        Me.TBtnEliminar.Location = New System.Drawing.Point(141, 2)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnEliminar.Size = New System.Drawing.Size(64, 24)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TBtnEliminar, Nothing)
        Me.TBtnEliminar.TabIndex = 9
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Enabled = False
        Me.TBtnEditar.Location = New System.Drawing.Point(71, 2)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnEditar.Size = New System.Drawing.Size(68, 24)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TBtnEditar, Nothing)
        Me.TBtnEditar.TabIndex = 8
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Enabled = False
        Me.TBtnNuevo.Location = New System.Drawing.Point(6, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 24)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TBtnNuevo, Nothing)
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Nuevo"
        '
        'ContextMenu
        '
        Me.ContextMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(170, 26)
        Me.ToolTipController1.SetSuperTip(Me.ContextMenu, Nothing)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCCitas
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'GCPersonal
        '
        Me.GCPersonal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCPersonal.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCPersonal.EmbeddedNavigator.Name = ""
        Me.GCPersonal.Location = New System.Drawing.Point(0, 0)
        Me.GCPersonal.LookAndFeel.SkinName = "Coffee"
        Me.GCPersonal.MainView = Me.GVPersonal
        Me.GCPersonal.Name = "GCPersonal"
        Me.GCPersonal.Size = New System.Drawing.Size(973, 140)
        Me.GCPersonal.TabIndex = 31
        Me.GCPersonal.ToolTipController = Me.ToolTipController1
        Me.GCPersonal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVPersonal, Me.LV})
        '
        'GVPersonal
        '
        Me.GVPersonal.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVPersonal.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVPersonal.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVPersonal.Appearance.Empty.Options.UseBackColor = True
        Me.GVPersonal.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVPersonal.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVPersonal.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVPersonal.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVPersonal.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVPersonal.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVPersonal.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVPersonal.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVPersonal.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVPersonal.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FocusedRow.Options.UseFont = True
        Me.GVPersonal.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVPersonal.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVPersonal.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVPersonal.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVPersonal.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVPersonal.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVPersonal.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVPersonal.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVPersonal.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVPersonal.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVPersonal.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVPersonal.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVPersonal.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVPersonal.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVPersonal.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVPersonal.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVPersonal.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVPersonal.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVPersonal.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.GroupRow.Options.UseFont = True
        Me.GVPersonal.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVPersonal.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVPersonal.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVPersonal.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVPersonal.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVPersonal.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVPersonal.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVPersonal.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVPersonal.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVPersonal.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVPersonal.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVPersonal.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.OddRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.OddRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVPersonal.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVPersonal.Appearance.Preview.Options.UseBackColor = True
        Me.GVPersonal.Appearance.Preview.Options.UseForeColor = True
        Me.GVPersonal.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVPersonal.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.Row.Options.UseBackColor = True
        Me.GVPersonal.Appearance.Row.Options.UseForeColor = True
        Me.GVPersonal.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVPersonal.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVPersonal.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVPersonal.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVPersonal.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVPersonal.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVPersonal.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVPersonal.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVPersonal.Appearance.SelectedRow.Options.UseFont = True
        Me.GVPersonal.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVPersonal.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVPersonal.Appearance.VertLine.Options.UseBackColor = True
        Me.GVPersonal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVPersonal.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVPersonal.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVPersonal.GridControl = Me.GCPersonal
        Me.GVPersonal.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVPersonal.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVPersonal.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVPersonal.Name = "GVPersonal"
        Me.GVPersonal.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVPersonal.OptionsBehavior.Editable = False
        Me.GVPersonal.OptionsCustomization.AllowRowSizing = True
        Me.GVPersonal.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVPersonal.OptionsPrint.AutoWidth = False
        Me.GVPersonal.OptionsPrint.ExpandAllGroups = False
        Me.GVPersonal.OptionsPrint.PrintDetails = True
        Me.GVPersonal.OptionsPrint.PrintFilterInfo = True
        Me.GVPersonal.OptionsPrint.UsePrintStyles = True
        Me.GVPersonal.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVPersonal.OptionsSelection.MultiSelect = True
        Me.GVPersonal.OptionsView.ColumnAutoWidth = False
        Me.GVPersonal.OptionsView.EnableAppearanceEvenRow = True
        Me.GVPersonal.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVPersonal.OptionsView.RowAutoHeight = True
        Me.GVPersonal.OptionsView.ShowAutoFilterRow = True
        Me.GVPersonal.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVPersonal.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVPersonal.OptionsView.ShowFooter = True
        Me.GVPersonal.OptionsView.ShowGroupedColumns = True
        Me.GVPersonal.OptionsView.ShowGroupPanel = False
        Me.GVPersonal.PaintStyleName = "MixedXP"
        Me.GVPersonal.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVPersonal.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCPersonal
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'DateItem1
        '
        Me.DateItem1.BackColor1 = System.Drawing.Color.Red
        Me.DateItem1.BackColor2 = System.Drawing.Color.White
        Me.DateItem1.BackgroundImage = Nothing
        Me.DateItem1.BoldedDate = False
        Me.DateItem1.Date = New Date(2007, 7, 12, 0, 0, 0, 0)
        Me.DateItem1.DateColor = System.Drawing.Color.Red
        Me.DateItem1.Enabled = True
        Me.DateItem1.GradientMode = CType(2, Pabo.Calendar.mcGradientMode)
        Me.DateItem1.Image = Nothing
        Me.DateItem1.ImageListIndex = -1
        Me.DateItem1.Pattern = CType(0, Pabo.Calendar.mcDayInfoRecurrence)
        Me.DateItem1.Range = New Date(2007, 7, 12, 0, 0, 0, 0)
        Me.DateItem1.Tag = Nothing
        Me.DateItem1.Text = ""
        Me.DateItem1.TextColor = System.Drawing.Color.Yellow
        Me.DateItem1.Weekend = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnDigitalizar
        '
        Me.btnDigitalizar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnDigitalizar.Location = New System.Drawing.Point(886, 2)
        Me.btnDigitalizar.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDigitalizar.Name = "btnDigitalizar"
        Me.btnDigitalizar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnDigitalizar.Size = New System.Drawing.Size(77, 24)
        Me.btnDigitalizar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnDigitalizar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnDigitalizar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnDigitalizar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnDigitalizar.StateCommon.Back.Image = CType(resources.GetObject("KryptonButton2.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnDigitalizar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnDigitalizar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnDigitalizar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnDigitalizar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnDigitalizar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnDigitalizar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnDigitalizar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnDigitalizar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnDigitalizar.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton2.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnDigitalizar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnDigitalizar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnDigitalizar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnDigitalizar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnDigitalizar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnDigitalizar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnDigitalizar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnDigitalizar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnDigitalizar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnDigitalizar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnDigitalizar, Nothing)
        Me.btnDigitalizar.TabIndex = 13
        Me.btnDigitalizar.Values.Text = "Digitalizar"
        '
        'frmAgendaMedicoHC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1145, 793)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAgendaMedicoHC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ToolTipController1.SetSuperTip(Me, Nothing)
        Me.Text = "frmAgendaMedicoHC"
        Me.TopMost = True
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmTDBGrid.ResumeLayout(False)
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTituloCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.btnActualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLimpiar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCopiar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCortar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnPegar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDigitalizar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
