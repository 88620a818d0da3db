Partial Class Agenda_T_Comunicacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Agenda_T_Comunicacion))
        Me.Calendario = New Pabo.Calendar.MonthCalendar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.BntRelaciones = New Janus.Windows.ButtonBar.ButtonBar
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.GCCitas = New DevExpress.XtraGrid.GridControl
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.GCCitasAnt = New DevExpress.XtraGrid.GridControl
        Me.GVCitasAnt = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnHecho = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnLeido = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCopiar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCortar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnConfirmar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnFinalizar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnPegar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.DateItem1 = New Pabo.Calendar.DateItem
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCCitasAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitasAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnHecho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnLeido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCopiar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCortar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnFinalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnPegar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Calendario
        '
        Me.Calendario.ActiveMonth.Month = 8
        Me.Calendario.ActiveMonth.Year = 2007
        Me.Calendario.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Calendario.Culture = New System.Globalization.CultureInfo("es-ES")
        Me.Calendario.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Calendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendario.ExtendedSelectionKey = CType(0, Pabo.Calendar.mcExtendedSelectionKey)
        Me.Calendario.FirstDayOfWeek = CType(2, Byte)
        Me.Calendario.Footer.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Footer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Footer.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Header.BackColor1 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Header.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Header.TextColor = System.Drawing.Color.White
        Me.Calendario.Header.YearSelectors = True
        Me.Calendario.ImageList = Nothing
        Me.Calendario.Location = New System.Drawing.Point(0, 0)
        Me.Calendario.MinDate = New Date(1997, 7, 11, 19, 41, 26, 218)
        Me.Calendario.Month.BackgroundImage = Nothing
        Me.Calendario.Month.BorderStyles.Focus = System.Windows.Forms.ButtonBorderStyle.None
        Me.Calendario.Month.BorderStyles.Selected = System.Windows.Forms.ButtonBorderStyle.Outset
        Me.Calendario.Month.Colors.Days.BackColor1 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Month.Colors.Days.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.Colors.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.Colors.Selected.BackColor = System.Drawing.Color.Transparent
        Me.Calendario.Month.Colors.Selected.Border = System.Drawing.Color.Gold
        Me.Calendario.Month.Colors.Trailing.BackColor1 = System.Drawing.Color.Transparent
        Me.Calendario.Month.Colors.Weekend.BackColor1 = System.Drawing.Color.Tomato
        Me.Calendario.Month.Colors.Weekend.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Month.DateFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Month.TextAlign = CType(2, Pabo.Calendar.mcItemAlign)
        Me.Calendario.Month.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Name = "Calendario"
        Me.Calendario.SelectButton = System.Windows.Forms.MouseButtons.XButton2
        Me.Calendario.SelectionMode = Pabo.Calendar.mcSelectionMode.One
        Me.Calendario.Size = New System.Drawing.Size(177, 221)
        Me.Calendario.TabIndex = 0
        Me.Calendario.TodayColor = System.Drawing.Color.Transparent
        Me.Calendario.Weekdays.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Weekdays.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Weekdays.GradientMode = CType(1, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Weekdays.TextColor = System.Drawing.Color.Black
        Me.Calendario.Weeknumbers.BackColor1 = System.Drawing.Color.LightSteelBlue
        Me.Calendario.Weeknumbers.BorderColor = System.Drawing.Color.Transparent
        Me.Calendario.Weeknumbers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendario.Weeknumbers.GradientMode = CType(2, Pabo.Calendar.mcGradientMode)
        Me.Calendario.Weeknumbers.TextColor = System.Drawing.Color.Black
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.KryptonPanelToolBarFicha)
        Me.SplitContainer1.Size = New System.Drawing.Size(944, 786)
        Me.SplitContainer1.SplitterDistance = 177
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
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.BntRelaciones)
        Me.SplitContainer2.Size = New System.Drawing.Size(177, 786)
        Me.SplitContainer2.SplitterDistance = 221
        Me.SplitContainer2.SplitterWidth = 6
        Me.SplitContainer2.TabIndex = 0
        '
        'BntRelaciones
        '
        Me.BntRelaciones.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BntRelaciones.BlendColor = System.Drawing.Color.Transparent
        Me.BntRelaciones.ContextMenuStrip = Me.ContextMenu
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
        Me.BntRelaciones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1, ButtonBarGroup2, ButtonBarGroup3})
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
        Me.BntRelaciones.Size = New System.Drawing.Size(177, 559)
        Me.BntRelaciones.TabIndex = 3
        Me.BntRelaciones.Text = "ButtonBar2"
        Me.BntRelaciones.ThemedAreas = CType(23, Janus.Windows.ButtonBar.ThemedArea)
        Me.BntRelaciones.VisualStyleAreas.BackgroundStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.ControlBorderStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.GroupsStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        Me.BntRelaciones.VisualStyleAreas.ItemsStyle = CType(1, Janus.Windows.ButtonBar.VisualStyle)
        '
        'ContextMenu
        '
        Me.ContextMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(173, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GCCitas)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.GCCitasAnt)
        Me.SplitContainer3.Size = New System.Drawing.Size(763, 758)
        Me.SplitContainer3.SplitterDistance = 486
        Me.SplitContainer3.TabIndex = 32
        '
        'GCCitas
        '
        Me.GCCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(0, 0)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(763, 486)
        Me.GCCitas.TabIndex = 32
        Me.GCCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitas, Me.LayoutView1})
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
        Me.GVCitas.BorderStyle = CType(6, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GVCitas.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = CType(2, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.Name = "GVCitas"
        Me.GVCitas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitas.OptionsBehavior.Editable = False
        Me.GVCitas.OptionsCustomization.AllowRowSizing = True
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
        Me.GVCitas.OptionsView.ShowFilterPanelMode = CType(1, DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode)
        Me.GVCitas.OptionsView.ShowFooter = True
        Me.GVCitas.OptionsView.ShowGroupedColumns = True
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.ViewCaption = "Personal"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCCitas
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'GCCitasAnt
        '
        Me.GCCitasAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitasAnt.EmbeddedNavigator.ButtonStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GCCitasAnt.EmbeddedNavigator.Name = ""
        Me.GCCitasAnt.Location = New System.Drawing.Point(0, 0)
        Me.GCCitasAnt.LookAndFeel.SkinName = "Coffee"
        Me.GCCitasAnt.MainView = Me.GVCitasAnt
        Me.GCCitasAnt.Name = "GCCitasAnt"
        Me.GCCitasAnt.Size = New System.Drawing.Size(763, 268)
        Me.GCCitasAnt.TabIndex = 31
        Me.GCCitasAnt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitasAnt, Me.LV})
        '
        'GVCitasAnt
        '
        Me.GVCitasAnt.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.Empty.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitasAnt.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasAnt.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVCitasAnt.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitasAnt.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasAnt.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FocusedRow.Options.UseFont = True
        Me.GVCitasAnt.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasAnt.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasAnt.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasAnt.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasAnt.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasAnt.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasAnt.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasAnt.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasAnt.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasAnt.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVCitasAnt.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.GroupRow.Options.UseFont = True
        Me.GVCitasAnt.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVCitasAnt.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVCitasAnt.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVCitasAnt.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitasAnt.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasAnt.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVCitasAnt.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitasAnt.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.OddRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.OddRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasAnt.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVCitasAnt.Appearance.Preview.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.Preview.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.Row.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.Row.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVCitasAnt.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasAnt.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasAnt.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasAnt.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasAnt.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVCitasAnt.Appearance.SelectedRow.Options.UseFont = True
        Me.GVCitasAnt.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVCitasAnt.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitasAnt.Appearance.VertLine.Options.UseBackColor = True
        Me.GVCitasAnt.BorderStyle = CType(6, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GVCitasAnt.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitasAnt.GridControl = Me.GCCitasAnt
        Me.GVCitasAnt.GroupFooterShowMode = CType(2, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GVCitasAnt.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitasAnt.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitasAnt.Name = "GVCitasAnt"
        Me.GVCitasAnt.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitasAnt.OptionsBehavior.Editable = False
        Me.GVCitasAnt.OptionsCustomization.AllowRowSizing = True
        Me.GVCitasAnt.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVCitasAnt.OptionsPrint.AutoWidth = False
        Me.GVCitasAnt.OptionsPrint.ExpandAllGroups = False
        Me.GVCitasAnt.OptionsPrint.PrintDetails = True
        Me.GVCitasAnt.OptionsPrint.PrintFilterInfo = True
        Me.GVCitasAnt.OptionsPrint.UsePrintStyles = True
        Me.GVCitasAnt.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVCitasAnt.OptionsSelection.MultiSelect = True
        Me.GVCitasAnt.OptionsView.ColumnAutoWidth = False
        Me.GVCitasAnt.OptionsView.EnableAppearanceEvenRow = True
        Me.GVCitasAnt.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVCitasAnt.OptionsView.RowAutoHeight = True
        Me.GVCitasAnt.OptionsView.ShowAutoFilterRow = True
        Me.GVCitasAnt.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVCitasAnt.OptionsView.ShowFilterPanelMode = CType(1, DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode)
        Me.GVCitasAnt.OptionsView.ShowFooter = True
        Me.GVCitasAnt.OptionsView.ShowGroupedColumns = True
        Me.GVCitasAnt.OptionsView.ShowGroupPanel = False
        Me.GVCitasAnt.PaintStyleName = "MixedXP"
        Me.GVCitasAnt.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitasAnt.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCCitasAnt
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnHecho)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnLeido)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCopiar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCortar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnConfirmar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnFinalizar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnPegar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(763, 28)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 10
        '
        'TBtnHecho
        '
        Me.TBtnHecho.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnHecho.Location = New System.Drawing.Point(700, 2)
        Me.TBtnHecho.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnHecho.Name = "TBtnHecho"
        Me.TBtnHecho.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnHecho.Size = New System.Drawing.Size(57, 21)
        Me.TBtnHecho.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnHecho.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnHecho.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnHecho.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnHecho.StateCommon.Back.Image = CType(resources.GetObject("TBtnHecho.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnHecho.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnHecho.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnHecho.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnHecho.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnHecho.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnHecho.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnHecho.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnHecho.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnHecho.StateNormal.Back.Image = CType(resources.GetObject("TBtnHecho.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnHecho.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnHecho.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnHecho.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnHecho.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnHecho.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnHecho.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnHecho.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnHecho.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnHecho.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnHecho.TabIndex = 12
        Me.TBtnHecho.Values.Text = "Hecho"
        '
        'TBtnLeido
        '
        Me.TBtnLeido.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnLeido.Location = New System.Drawing.Point(647, 2)
        Me.TBtnLeido.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnLeido.Name = "TBtnLeido"
        Me.TBtnLeido.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnLeido.Size = New System.Drawing.Size(50, 21)
        Me.TBtnLeido.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnLeido.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnLeido.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnLeido.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnLeido.StateCommon.Back.Image = CType(resources.GetObject("TBtnLeido.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnLeido.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnLeido.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnLeido.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnLeido.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnLeido.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnLeido.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnLeido.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnLeido.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnLeido.StateNormal.Back.Image = CType(resources.GetObject("TBtnLeido.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnLeido.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnLeido.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnLeido.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnLeido.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnLeido.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnLeido.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnLeido.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnLeido.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnLeido.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnLeido.TabIndex = 11
        Me.TBtnLeido.Values.Text = "Leido"
        '
        'TBtnCopiar
        '
        Me.TBtnCopiar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCopiar.Location = New System.Drawing.Point(208, 2)
        Me.TBtnCopiar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCopiar.Name = "TBtnCopiar"
        Me.TBtnCopiar.Size = New System.Drawing.Size(57, 21)
        Me.TBtnCopiar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCopiar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCopiar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCopiar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCopiar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCopiar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCopiar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCopiar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCopiar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCopiar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCopiar.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.TBtnCopiar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCopiar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCopiar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCopiar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCopiar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCopiar.TabIndex = 9
        Me.TBtnCopiar.Values.Text = "Copiar"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton1.Location = New System.Drawing.Point(386, 2)
        Me.KryptonButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.KryptonButton1.Size = New System.Drawing.Size(108, 21)
        Me.KryptonButton1.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.KryptonButton1.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonButton1.StateCommon.Back.Image = CType(resources.GetObject("KryptonButton1.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.KryptonButton1.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.KryptonButton1.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.KryptonButton1.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.KryptonButton1.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.KryptonButton1.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.KryptonButton1.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.KryptonButton1.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.KryptonButton1.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonButton1.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.KryptonButton1.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonButton1.StatePressed.Back.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.KryptonButton1.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.KryptonButton1.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.KryptonButton1.TabIndex = 10
        Me.KryptonButton1.Values.Text = "Config. Leyendas"
        '
        'TBtnCortar
        '
        Me.TBtnCortar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCortar.Location = New System.Drawing.Point(267, 2)
        Me.TBtnCortar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCortar.Name = "TBtnCortar"
        Me.TBtnCortar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnCortar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCortar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCortar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCortar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCortar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCortar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCortar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCortar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCortar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCortar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCortar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCortar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnCortar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCortar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCortar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCortar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCortar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCortar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCortar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCortar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCortar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCortar.TabIndex = 9
        Me.TBtnCortar.Values.Text = "Cortar"
        '
        'TBtnConfirmar
        '
        Me.TBtnConfirmar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnConfirmar.Location = New System.Drawing.Point(571, 2)
        Me.TBtnConfirmar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnConfirmar.Name = "TBtnConfirmar"
        Me.TBtnConfirmar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnConfirmar.Size = New System.Drawing.Size(72, 21)
        Me.TBtnConfirmar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnConfirmar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnConfirmar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConfirmar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConfirmar.StateCommon.Back.Image = CType(resources.GetObject("TBtnConfirmar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnConfirmar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnConfirmar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnConfirmar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnConfirmar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnConfirmar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnConfirmar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnConfirmar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConfirmar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConfirmar.StateNormal.Back.Image = CType(resources.GetObject("TBtnConfirmar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnConfirmar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnConfirmar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnConfirmar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnConfirmar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnConfirmar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnConfirmar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnConfirmar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnConfirmar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnConfirmar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnConfirmar.TabIndex = 9
        Me.TBtnConfirmar.Values.Text = "Confirmar"
        '
        'TBtnFinalizar
        '
        Me.TBtnFinalizar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnFinalizar.Location = New System.Drawing.Point(499, 2)
        Me.TBtnFinalizar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnFinalizar.Name = "TBtnFinalizar"
        Me.TBtnFinalizar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnFinalizar.Size = New System.Drawing.Size(68, 21)
        Me.TBtnFinalizar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnFinalizar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnFinalizar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnFinalizar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnFinalizar.StateCommon.Back.Image = CType(resources.GetObject("TBtnFinalizar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnFinalizar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnFinalizar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnFinalizar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnFinalizar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnFinalizar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnFinalizar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnFinalizar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnFinalizar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnFinalizar.StateNormal.Back.Image = CType(resources.GetObject("TBtnFinalizar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnFinalizar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnFinalizar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnFinalizar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnFinalizar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnFinalizar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnFinalizar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnFinalizar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnFinalizar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnFinalizar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnFinalizar.TabIndex = 9
        Me.TBtnFinalizar.Values.Text = "Finalizar"
        '
        'TBtnPegar
        '
        Me.TBtnPegar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnPegar.Location = New System.Drawing.Point(325, 2)
        Me.TBtnPegar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnPegar.Name = "TBtnPegar"
        Me.TBtnPegar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnPegar.Size = New System.Drawing.Size(59, 21)
        Me.TBtnPegar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnPegar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StateCommon.Back.Image = CType(resources.GetObject("TBtnPegar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnPegar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnPegar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnPegar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnPegar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnPegar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnPegar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnPegar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StateNormal.Back.Image = CType(resources.GetObject("TBtnPegar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnPegar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.TBtnPegar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnPegar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnPegar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnPegar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnPegar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnPegar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnPegar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnPegar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnPegar.TabIndex = 9
        Me.TBtnPegar.Values.Text = "Pegar"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(142, 2)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnEliminar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 9
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Location = New System.Drawing.Point(72, 2)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEditar.Size = New System.Drawing.Size(68, 21)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 8
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(12, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Nuevo"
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
        'Agenda_T_Comunicacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 786)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Agenda_T_Comunicacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Agenda_T_Comunicacion"
        Me.TopMost = True
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCCitasAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitasAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnHecho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnLeido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCopiar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCortar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnFinalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnPegar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
