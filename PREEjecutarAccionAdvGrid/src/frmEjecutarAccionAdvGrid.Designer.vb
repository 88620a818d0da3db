<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEjecutarAccionAdvGrid
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not components Is Nothing Then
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEjecutarAccionAdvGrid))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GC = New DevExpress.XtraGrid.GridControl
        Me.CmTDBGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfigurarStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DiseñosTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.VerOcultarColumnasTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.VISTAGRIDTSTRIPMITEM = New System.Windows.Forms.ToolStripMenuItem
        Me.EstadisticaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.TlbTabla = New Janus.Windows.EditControls.UIGroupBox
        Me.btnVerTodos = New System.Windows.Forms.Button
        Me.btnVerSeleccionados = New System.Windows.Forms.Button
        Me.btnDesMarcarTodos = New System.Windows.Forms.Button
        Me.btnMarcarTodos = New System.Windows.Forms.Button
        Me.btnEjecutarProceso = New System.Windows.Forms.Button
        Me.CmBtnEjecutarProceso = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.CmBtnImprimir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnHerramientas = New System.Windows.Forms.Button
        Me.CmBtnHerramientas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VistaPreviaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportarAExcelTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirEnWordTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerarPDFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JTab = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbCliente = New System.Windows.Forms.RadioButton
        Me.rbFinanciero = New System.Windows.Forms.RadioButton
        Me.rbDefecto = New System.Windows.Forms.RadioButton
        Me.CmBtnSeleccion = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.DesmarcarTodosTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.MostrarMarcadosTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.MostrarTodosTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmTDBGrid.SuspendLayout()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        Me.CmBtnHerramientas.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.CmBtnSeleccion.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TlbTabla)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.JTab)
        Me.SplitContainer1.Size = New System.Drawing.Size(933, 677)
        Me.SplitContainer1.SplitterDistance = 560
        Me.SplitContainer1.TabIndex = 0
        '
        'GC
        '
        Me.GC.ContextMenuStrip = Me.CmTDBGrid
        Me.GC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GC.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GC.EmbeddedNavigator.Name = ""
        Me.GC.Location = New System.Drawing.Point(0, 24)
        Me.GC.LookAndFeel.SkinName = "Coffee"
        Me.GC.MainView = Me.GV
        Me.GC.Name = "GC"
        Me.GC.Size = New System.Drawing.Size(933, 536)
        Me.GC.TabIndex = 38
        Me.GC.Tag = ""
        Me.GC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV, Me.LV})
        '
        'CmTDBGrid
        '
        Me.CmTDBGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTDBGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurarStripMItem, Me.DiseñosTStripMItem, Me.ToolStripSeparator1, Me.VerOcultarColumnasTStripMItem, Me.ToolStripSeparator3, Me.VISTAGRIDTSTRIPMITEM, Me.EstadisticaTStripMItem})
        Me.CmTDBGrid.Name = "CmRaton"
        Me.CmTDBGrid.Size = New System.Drawing.Size(190, 126)
        '
        'ConfigurarStripMItem
        '
        Me.ConfigurarStripMItem.Image = CType(resources.GetObject("ConfigurarStripMItem.Image"), System.Drawing.Image)
        Me.ConfigurarStripMItem.Name = "ConfigurarStripMItem"
        Me.ConfigurarStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.ConfigurarStripMItem.Text = "Config. Diseños"
        '
        'DiseñosTStripMItem
        '
        Me.DiseñosTStripMItem.Image = CType(resources.GetObject("DiseñosTStripMItem.Image"), System.Drawing.Image)
        Me.DiseñosTStripMItem.Name = "DiseñosTStripMItem"
        Me.DiseñosTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.DiseñosTStripMItem.Text = "Diseños"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'VerOcultarColumnasTStripMItem
        '
        Me.VerOcultarColumnasTStripMItem.Image = CType(resources.GetObject("VerOcultarColumnasTStripMItem.Image"), System.Drawing.Image)
        Me.VerOcultarColumnasTStripMItem.Name = "VerOcultarColumnasTStripMItem"
        Me.VerOcultarColumnasTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.VerOcultarColumnasTStripMItem.Text = "Ver/Ocultar Columnas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        '
        'VISTAGRIDTSTRIPMITEM
        '
        Me.VISTAGRIDTSTRIPMITEM.Image = CType(resources.GetObject("VISTAGRIDTSTRIPMITEM.Image"), System.Drawing.Image)
        Me.VISTAGRIDTSTRIPMITEM.Name = "VISTAGRIDTSTRIPMITEM"
        Me.VISTAGRIDTSTRIPMITEM.Size = New System.Drawing.Size(189, 22)
        Me.VISTAGRIDTSTRIPMITEM.Text = "Vista Formulario"
        '
        'EstadisticaTStripMItem
        '
        Me.EstadisticaTStripMItem.Image = CType(resources.GetObject("EstadisticaTStripMItem.Image"), System.Drawing.Image)
        Me.EstadisticaTStripMItem.Name = "EstadisticaTStripMItem"
        Me.EstadisticaTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.EstadisticaTStripMItem.Text = "Estadística"
        '
        'GV
        '
        Me.GV.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GV.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GV.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GV.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.Empty.Options.UseBackColor = True
        Me.GV.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.EvenRow.Options.UseBackColor = True
        Me.GV.Appearance.EvenRow.Options.UseForeColor = True
        Me.GV.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GV.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GV.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GV.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GV.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GV.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GV.Appearance.FixedLine.Options.UseBackColor = True
        Me.GV.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GV.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GV.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GV.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GV.Appearance.FocusedRow.Options.UseFont = True
        Me.GV.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GV.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GV.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GV.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GV.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupButton.Options.UseBackColor = True
        Me.GV.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GV.Appearance.GroupButton.Options.UseForeColor = True
        Me.GV.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GV.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GV.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GV.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GV.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GV.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GV.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupRow.Options.UseBackColor = True
        Me.GV.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GV.Appearance.GroupRow.Options.UseFont = True
        Me.GV.Appearance.GroupRow.Options.UseForeColor = True
        Me.GV.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GV.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GV.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GV.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GV.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GV.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GV.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GV.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GV.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GV.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GV.Appearance.HorzLine.Options.UseBackColor = True
        Me.GV.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.OddRow.Options.UseBackColor = True
        Me.GV.Appearance.OddRow.Options.UseForeColor = True
        Me.GV.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GV.Appearance.Preview.Options.UseBackColor = True
        Me.GV.Appearance.Preview.Options.UseForeColor = True
        Me.GV.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.Row.Options.UseBackColor = True
        Me.GV.Appearance.Row.Options.UseForeColor = True
        Me.GV.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GV.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GV.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GV.Appearance.SelectedRow.Options.UseFont = True
        Me.GV.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GV.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GV.Appearance.VertLine.Options.UseBackColor = True
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV.GridControl = Me.GC
        Me.GV.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GV.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GV.Name = "GV"
        Me.GV.OptionsBehavior.AllowIncrementalSearch = True
        Me.GV.OptionsCustomization.AllowRowSizing = True
        Me.GV.OptionsNavigation.EnterMoveNextColumn = True
        Me.GV.OptionsPrint.AutoWidth = False
        Me.GV.OptionsPrint.ExpandAllGroups = False
        Me.GV.OptionsPrint.PrintDetails = True
        Me.GV.OptionsPrint.PrintFilterInfo = True
        Me.GV.OptionsPrint.UsePrintStyles = True
        Me.GV.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV.OptionsSelection.MultiSelect = True
        Me.GV.OptionsView.ColumnAutoWidth = False
        Me.GV.OptionsView.EnableAppearanceEvenRow = True
        Me.GV.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
        Me.GV.OptionsView.RowAutoHeight = True
        Me.GV.OptionsView.ShowAutoFilterRow = True
        Me.GV.OptionsView.ShowChildrenInGroupPanel = True
        Me.GV.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupedColumns = True
        Me.GV.OptionsView.ShowGroupPanel = False
        Me.GV.PaintStyleName = "MixedXP"
        Me.GV.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GV.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GC
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'TlbTabla
        '
        Me.TlbTabla.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TlbTabla.BorderColor = System.Drawing.Color.Transparent
        Me.TlbTabla.Controls.Add(Me.btnVerTodos)
        Me.TlbTabla.Controls.Add(Me.btnVerSeleccionados)
        Me.TlbTabla.Controls.Add(Me.btnDesMarcarTodos)
        Me.TlbTabla.Controls.Add(Me.btnMarcarTodos)
        Me.TlbTabla.Controls.Add(Me.btnEjecutarProceso)
        Me.TlbTabla.Controls.Add(Me.btnImprimir)
        Me.TlbTabla.Controls.Add(Me.btnHerramientas)
        Me.TlbTabla.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Transparent
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        Me.TlbTabla.Location = New System.Drawing.Point(0, 0)
        Me.TlbTabla.Margin = New System.Windows.Forms.Padding(1)
        Me.TlbTabla.Name = "TlbTabla"
        Me.TlbTabla.Size = New System.Drawing.Size(933, 24)
        Me.TlbTabla.TabIndex = 37
        Me.TlbTabla.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnVerTodos
        '
        Me.btnVerTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnVerTodos.FlatAppearance.BorderSize = 0
        Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnVerTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerTodos.Image = CType(resources.GetObject("btnVerTodos.Image"), System.Drawing.Image)
        Me.btnVerTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerTodos.Location = New System.Drawing.Point(710, 0)
        Me.btnVerTodos.Name = "btnVerTodos"
        Me.btnVerTodos.Size = New System.Drawing.Size(103, 23)
        Me.btnVerTodos.TabIndex = 26
        Me.btnVerTodos.Text = "Ver Todos"
        Me.btnVerTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerTodos.UseVisualStyleBackColor = False
        '
        'btnVerSeleccionados
        '
        Me.btnVerSeleccionados.BackColor = System.Drawing.Color.Transparent
        Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
        Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnVerSeleccionados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerSeleccionados.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerSeleccionados.Image = CType(resources.GetObject("btnVerSeleccionados.Image"), System.Drawing.Image)
        Me.btnVerSeleccionados.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerSeleccionados.Location = New System.Drawing.Point(553, 0)
        Me.btnVerSeleccionados.Name = "btnVerSeleccionados"
        Me.btnVerSeleccionados.Size = New System.Drawing.Size(163, 23)
        Me.btnVerSeleccionados.TabIndex = 26
        Me.btnVerSeleccionados.Text = "Ver Solo Seleccionados"
        Me.btnVerSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerSeleccionados.UseVisualStyleBackColor = False
        '
        'btnDesMarcarTodos
        '
        Me.btnDesMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnDesMarcarTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDesMarcarTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesMarcarTodos.Image = CType(resources.GetObject("btnDesMarcarTodos.Image"), System.Drawing.Image)
        Me.btnDesMarcarTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesMarcarTodos.Location = New System.Drawing.Point(425, 0)
        Me.btnDesMarcarTodos.Name = "btnDesMarcarTodos"
        Me.btnDesMarcarTodos.Size = New System.Drawing.Size(131, 23)
        Me.btnDesMarcarTodos.TabIndex = 26
        Me.btnDesMarcarTodos.Text = "DesMarcar Todos"
        Me.btnDesMarcarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesMarcarTodos.UseVisualStyleBackColor = False
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnMarcarTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMarcarTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarcarTodos.Image = CType(resources.GetObject("btnMarcarTodos.Image"), System.Drawing.Image)
        Me.btnMarcarTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMarcarTodos.Location = New System.Drawing.Point(311, 0)
        Me.btnMarcarTodos.Name = "btnMarcarTodos"
        Me.btnMarcarTodos.Size = New System.Drawing.Size(110, 23)
        Me.btnMarcarTodos.TabIndex = 26
        Me.btnMarcarTodos.Text = "Marcar Todos Registros"
        Me.btnMarcarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMarcarTodos.UseVisualStyleBackColor = False
        '
        'btnEjecutarProceso
        '
        Me.btnEjecutarProceso.BackColor = System.Drawing.Color.Transparent
        Me.btnEjecutarProceso.ContextMenuStrip = Me.CmBtnEjecutarProceso
        Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
        Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnEjecutarProceso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEjecutarProceso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEjecutarProceso.Image = CType(resources.GetObject("btnEjecutarProceso.Image"), System.Drawing.Image)
        Me.btnEjecutarProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEjecutarProceso.Location = New System.Drawing.Point(212, 0)
        Me.btnEjecutarProceso.Name = "btnEjecutarProceso"
        Me.btnEjecutarProceso.Size = New System.Drawing.Size(83, 23)
        Me.btnEjecutarProceso.TabIndex = 25
        Me.btnEjecutarProceso.Text = "Ejecutar"
        Me.btnEjecutarProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEjecutarProceso.UseVisualStyleBackColor = False
        '
        'CmBtnEjecutarProceso
        '
        Me.CmBtnEjecutarProceso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmBtnEjecutarProceso.Name = "CmBtnEjecutarProceso"
        Me.CmBtnEjecutarProceso.Size = New System.Drawing.Size(61, 4)
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.Transparent
        Me.btnImprimir.ContextMenuStrip = Me.CmBtnImprimir
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.Location = New System.Drawing.Point(11, 0)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(84, 23)
        Me.btnImprimir.TabIndex = 21
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'CmBtnImprimir
        '
        Me.CmBtnImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmBtnImprimir.Name = "CmBtnEjecutarProceso"
        Me.CmBtnImprimir.Size = New System.Drawing.Size(61, 4)
        '
        'btnHerramientas
        '
        Me.btnHerramientas.BackColor = System.Drawing.Color.Transparent
        Me.btnHerramientas.ContextMenuStrip = Me.CmBtnHerramientas
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnHerramientas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHerramientas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHerramientas.Image = CType(resources.GetObject("btnHerramientas.Image"), System.Drawing.Image)
        Me.btnHerramientas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHerramientas.Location = New System.Drawing.Point(101, 0)
        Me.btnHerramientas.Name = "btnHerramientas"
        Me.btnHerramientas.Size = New System.Drawing.Size(111, 23)
        Me.btnHerramientas.TabIndex = 20
        Me.btnHerramientas.Text = "Herramientas"
        Me.btnHerramientas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHerramientas.UseVisualStyleBackColor = False
        '
        'CmBtnHerramientas
        '
        Me.CmBtnHerramientas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VistaPreviaTStripMItem, Me.ToolStripSeparator2, Me.ExportarAExcelTStripMItem, Me.ImprimirEnWordTStripMItem, Me.GenerarPDFTStripMItem})
        Me.CmBtnHerramientas.Name = "CmBtnHerramientas"
        Me.CmBtnHerramientas.Size = New System.Drawing.Size(168, 98)
        '
        'VistaPreviaTStripMItem
        '
        Me.VistaPreviaTStripMItem.Image = CType(resources.GetObject("VistaPreviaTStripMItem.Image"), System.Drawing.Image)
        Me.VistaPreviaTStripMItem.Name = "VistaPreviaTStripMItem"
        Me.VistaPreviaTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.VistaPreviaTStripMItem.Text = "Vista Previa"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'ExportarAExcelTStripMItem
        '
        Me.ExportarAExcelTStripMItem.Image = CType(resources.GetObject("ExportarAExcelTStripMItem.Image"), System.Drawing.Image)
        Me.ExportarAExcelTStripMItem.Name = "ExportarAExcelTStripMItem"
        Me.ExportarAExcelTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.ExportarAExcelTStripMItem.Text = "Exportar a Excel"
        '
        'ImprimirEnWordTStripMItem
        '
        Me.ImprimirEnWordTStripMItem.Image = CType(resources.GetObject("ImprimirEnWordTStripMItem.Image"), System.Drawing.Image)
        Me.ImprimirEnWordTStripMItem.Name = "ImprimirEnWordTStripMItem"
        Me.ImprimirEnWordTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.ImprimirEnWordTStripMItem.Text = "Imprimir en Word"
        '
        'GenerarPDFTStripMItem
        '
        Me.GenerarPDFTStripMItem.Image = CType(resources.GetObject("GenerarPDFTStripMItem.Image"), System.Drawing.Image)
        Me.GenerarPDFTStripMItem.Name = "GenerarPDFTStripMItem"
        Me.GenerarPDFTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.GenerarPDFTStripMItem.Text = "Generar PDF"
        '
        'JTab
        '
        Me.JTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JTab.Location = New System.Drawing.Point(0, 0)
        Me.JTab.Name = "JTab"
        Me.JTab.Size = New System.Drawing.Size(933, 113)
        Me.JTab.TabIndex = 8
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.BackwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.JTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.OneNote
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.GroupBox1)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(931, 91)
        Me.UiTabPage1.TabIndex = 0
        Me.UiTabPage1.Text = "New Tab"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rbCliente)
        Me.GroupBox1.Controls.Add(Me.rbFinanciero)
        Me.GroupBox1.Controls.Add(Me.rbDefecto)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(23, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 62)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Agrupar por :"
        '
        'rbCliente
        '
        Me.rbCliente.AutoSize = True
        Me.rbCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCliente.Location = New System.Drawing.Point(182, 26)
        Me.rbCliente.Name = "rbCliente"
        Me.rbCliente.Size = New System.Drawing.Size(58, 17)
        Me.rbCliente.TabIndex = 2
        Me.rbCliente.Text = "Cliente"
        Me.rbCliente.UseVisualStyleBackColor = True
        '
        'rbFinanciero
        '
        Me.rbFinanciero.AutoSize = True
        Me.rbFinanciero.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFinanciero.Location = New System.Drawing.Point(98, 26)
        Me.rbFinanciero.Name = "rbFinanciero"
        Me.rbFinanciero.Size = New System.Drawing.Size(62, 17)
        Me.rbFinanciero.TabIndex = 1
        Me.rbFinanciero.Text = "Albarán"
        Me.rbFinanciero.UseVisualStyleBackColor = True
        '
        'rbDefecto
        '
        Me.rbDefecto.AutoSize = True
        Me.rbDefecto.Checked = True
        Me.rbDefecto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDefecto.Location = New System.Drawing.Point(16, 26)
        Me.rbDefecto.Name = "rbDefecto"
        Me.rbDefecto.Size = New System.Drawing.Size(63, 17)
        Me.rbDefecto.TabIndex = 0
        Me.rbDefecto.TabStop = True
        Me.rbDefecto.Text = "Defecto"
        Me.rbDefecto.UseVisualStyleBackColor = True
        '
        'CmBtnSeleccion
        '
        Me.CmBtnSeleccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmBtnSeleccion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosTSMI, Me.DesmarcarTodosTSMI, Me.MostrarMarcadosTSMI, Me.MostrarTodosTSMI})
        Me.CmBtnSeleccion.Name = "CmBtnSeleccion"
        Me.CmBtnSeleccion.Size = New System.Drawing.Size(242, 92)
        '
        'MarcarTodosTSMI
        '
        Me.MarcarTodosTSMI.Name = "MarcarTodosTSMI"
        Me.MarcarTodosTSMI.Size = New System.Drawing.Size(241, 22)
        Me.MarcarTodosTSMI.Text = "Marcar todos"
        '
        'DesmarcarTodosTSMI
        '
        Me.DesmarcarTodosTSMI.Name = "DesmarcarTodosTSMI"
        Me.DesmarcarTodosTSMI.Size = New System.Drawing.Size(241, 22)
        Me.DesmarcarTodosTSMI.Text = "Desmarcar todos"
        '
        'MostrarMarcadosTSMI
        '
        Me.MostrarMarcadosTSMI.Name = "MostrarMarcadosTSMI"
        Me.MostrarMarcadosTSMI.Size = New System.Drawing.Size(241, 22)
        Me.MostrarMarcadosTSMI.Text = "Mostrar solo los registros marcados"
        '
        'MostrarTodosTSMI
        '
        Me.MostrarTodosTSMI.Name = "MostrarTodosTSMI"
        Me.MostrarTodosTSMI.Size = New System.Drawing.Size(241, 22)
        Me.MostrarTodosTSMI.Text = "Mostrar todos los registros"
        '
        'frmEjecutarAccionAdvGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(933, 677)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEjecutarAccionAdvGrid"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmEjecutarAccionAdvGrid"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmTDBGrid.ResumeLayout(False)
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        Me.CmBtnHerramientas.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.CmBtnSeleccion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents TlbTabla As Janus.Windows.EditControls.UIGroupBox
    Protected WithEvents btnVerTodos As System.Windows.Forms.Button
    Protected WithEvents btnVerSeleccionados As System.Windows.Forms.Button
    Protected WithEvents btnDesMarcarTodos As System.Windows.Forms.Button
    Protected WithEvents btnMarcarTodos As System.Windows.Forms.Button
    Protected WithEvents btnEjecutarProceso As System.Windows.Forms.Button
    Protected WithEvents btnImprimir As System.Windows.Forms.Button
    Protected WithEvents btnHerramientas As System.Windows.Forms.Button
    Public WithEvents GC As DevExpress.XtraGrid.GridControl
    Public WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Public WithEvents JTab As Janus.Windows.UI.Tab.UITab
    Public WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents rbCliente As System.Windows.Forms.RadioButton
    Public WithEvents rbFinanciero As System.Windows.Forms.RadioButton
    Public WithEvents rbDefecto As System.Windows.Forms.RadioButton
    Public WithEvents CmBtnEjecutarProceso As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents CmBtnHerramientas As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VistaPreviaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ExportarAExcelTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ImprimirEnWordTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents GenerarPDFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents CmBtnImprimir As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CmBtnSeleccion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarMarcadosTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarTodosTSMI As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents CmTDBGrid As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents ConfigurarStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiseñosTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VerOcultarColumnasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VISTAGRIDTSTRIPMITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstadisticaTStripMItem As System.Windows.Forms.ToolStripMenuItem
End Class
