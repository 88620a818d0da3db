<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoriaClinica_T_General
    Inherits PREFormTablaAdvGrid.frmTabla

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
        Me.GBGeneral = New System.Windows.Forms.GroupBox()
        Me.LabelEx6 = New CLPLabel.LabelEx()
        Me.txtFecInicio = New CLPDateTimePicker.DateTimePickerEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.txtFecFin = New CLPDateTimePicker.DateTimePickerEx()
        Me.BtnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GBCubeta = New System.Windows.Forms.GroupBox()
        Me.BtnCancelarEtiCub = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BtnAceptarEtiCub = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RBResidente_Todos = New System.Windows.Forms.RadioButton()
        Me.RBResidente_Uno = New System.Windows.Forms.RadioButton()
        CType(Me.mnuHerramientas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuHerramientas.SuspendLayout()
        CType(Me.mnuImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuImprimir.SuspendLayout()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.GC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGeneral.SuspendLayout()
        CType(Me.BtnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBCubeta.SuspendLayout()
        CType(Me.BtnCancelarEtiCub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAceptarEtiCub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuHerramientas
        '
        Me.mnuHerramientas.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mnuHerramientas.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Transparent
        Me.mnuHerramientas.FormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.mnuHerramientas.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Diagonal
        Me.mnuHerramientas.FormatStyle.Blend = 0!
        Me.mnuHerramientas.FormatStyle.BlendGradient = 1!
        Me.mnuHerramientas.FormatStyle.ForeColor = System.Drawing.Color.White
        '
        'btnExcel
        '
        Me.btnExcel.FlatAppearance.BorderSize = 0
        Me.btnExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnPdf
        '
        Me.btnPdf.FlatAppearance.BorderSize = 0
        Me.btnPdf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnPdf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnWord
        '
        Me.btnWord.FlatAppearance.BorderSize = 0
        Me.btnWord.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnWord.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'mnuImprimir
        '
        Me.mnuImprimir.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mnuImprimir.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Transparent
        Me.mnuImprimir.FormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.mnuImprimir.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Diagonal
        Me.mnuImprimir.FormatStyle.Blend = 0!
        Me.mnuImprimir.FormatStyle.BlendGradient = 1!
        Me.mnuImprimir.FormatStyle.ForeColor = System.Drawing.Color.White
        '
        'btnImpGrid
        '
        Me.btnImpGrid.FlatAppearance.BorderSize = 0
        Me.btnImpGrid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImpGrid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnAvisos
        '
        Me.btnAvisos.FlatAppearance.BorderSize = 0
        Me.btnAvisos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnAvisos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnActualizar
        '
        Me.btnActualizar.FlatAppearance.BorderSize = 0
        Me.btnActualizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnActualizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        '
        'btnBusqueda
        '
        Me.btnBusqueda.FlatAppearance.BorderSize = 0
        Me.btnBusqueda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnBusqueda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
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
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        '
        'GC
        '
        Me.GC.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GC.EmbeddedNavigator.Name = ""
        Me.GC.LookAndFeel.SkinName = "Coffee"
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
        Me.GV.OptionsBehavior.AllowIncrementalSearch = True
        Me.GV.OptionsBehavior.Editable = False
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
        Me.GV.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.GV.OptionsView.RowAutoHeight = True
        Me.GV.OptionsView.ShowAutoFilterRow = True
        Me.GV.OptionsView.ShowChildrenInGroupPanel = True
        Me.GV.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupedColumns = True
        Me.GV.OptionsView.ShowGroupPanel = False
        '
        'GCAviso
        '
        Me.GCAviso.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCAviso.EmbeddedNavigator.Name = ""
        Me.GCAviso.LookAndFeel.SkinName = "Coffee"
        '
        'GVAviso
        '
        Me.GVAviso.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVAviso.Appearance.Empty.BackColor = System.Drawing.Color.LightYellow
        Me.GVAviso.Appearance.Empty.Options.UseBackColor = True
        Me.GVAviso.Appearance.EvenRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVAviso.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVAviso.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedRow.Options.UseFont = True
        Me.GVAviso.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVAviso.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVAviso.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupRow.Options.UseFont = True
        Me.GVAviso.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVAviso.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVAviso.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.HorzLine.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVAviso.Appearance.OddRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.OddRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.OddRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVAviso.Appearance.Preview.Options.UseBackColor = True
        Me.GVAviso.Appearance.Preview.Options.UseForeColor = True
        Me.GVAviso.Appearance.Row.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.Row.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.Row.Options.UseBackColor = True
        Me.GVAviso.Appearance.Row.Options.UseFont = True
        Me.GVAviso.Appearance.Row.Options.UseForeColor = True
        Me.GVAviso.Appearance.RowSeparator.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVAviso.Appearance.SelectedRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.SelectedRow.Options.UseFont = True
        Me.GVAviso.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.VertLine.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.VertLine.Options.UseBackColor = True
        Me.GVAviso.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVAviso.OptionsBehavior.Editable = False
        Me.GVAviso.OptionsCustomization.AllowFilter = False
        Me.GVAviso.OptionsMenu.EnableColumnMenu = False
        Me.GVAviso.OptionsMenu.EnableFooterMenu = False
        Me.GVAviso.OptionsMenu.EnableGroupPanelMenu = False
        Me.GVAviso.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVAviso.OptionsPrint.AutoWidth = False
        Me.GVAviso.OptionsPrint.ExpandAllGroups = False
        Me.GVAviso.OptionsPrint.PrintDetails = True
        Me.GVAviso.OptionsPrint.PrintFilterInfo = True
        Me.GVAviso.OptionsPrint.UsePrintStyles = True
        Me.GVAviso.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVAviso.OptionsSelection.MultiSelect = True
        Me.GVAviso.OptionsView.ColumnAutoWidth = False
        Me.GVAviso.OptionsView.EnableAppearanceEvenRow = True
        Me.GVAviso.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.GVAviso.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVAviso.OptionsView.ShowColumnHeaders = False
        Me.GVAviso.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVAviso.OptionsView.ShowGroupedColumns = True
        Me.GVAviso.OptionsView.ShowGroupPanel = False
        Me.GVAviso.OptionsView.ShowIndicator = False
        '
        'GBGeneral
        '
        Me.GBGeneral.Controls.Add(Me.LabelEx6)
        Me.GBGeneral.Controls.Add(Me.txtFecInicio)
        Me.GBGeneral.Controls.Add(Me.LabelEx1)
        Me.GBGeneral.Controls.Add(Me.txtFecFin)
        Me.GBGeneral.Controls.Add(Me.BtnCancelar)
        Me.GBGeneral.Controls.Add(Me.BtnAceptar)
        Me.GBGeneral.Location = New System.Drawing.Point(0, 27)
        Me.GBGeneral.Name = "GBGeneral"
        Me.GBGeneral.Size = New System.Drawing.Size(236, 120)
        Me.GBGeneral.TabIndex = 34
        Me.GBGeneral.TabStop = False
        Me.GBGeneral.Text = "NO DEFINIDO"
        Me.GBGeneral.Visible = False
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(116, 29)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(57, 13)
        Me.LabelEx6.TabIndex = 568
        Me.LabelEx6.Text = "Fecha fin"
        '
        'txtFecInicio
        '
        Me.txtFecInicio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFecInicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFecInicio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtFecInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtFecInicio.Location = New System.Drawing.Point(15, 45)
        Me.txtFecInicio.Name = "txtFecInicio"
        Me.txtFecInicio.Size = New System.Drawing.Size(96, 20)
        Me.txtFecInicio.TabIndex = 565
        Me.txtFecInicio.Tag = "4"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(12, 29)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx1.TabIndex = 566
        Me.LabelEx1.Text = "Fecha inicio"
        '
        'txtFecFin
        '
        Me.txtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtFecFin.Location = New System.Drawing.Point(118, 45)
        Me.txtFecFin.Name = "txtFecFin"
        Me.txtFecFin.Size = New System.Drawing.Size(99, 20)
        Me.txtFecFin.TabIndex = 567
        Me.txtFecFin.Tag = "4"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(117, 85)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(66, 20)
        Me.BtnCancelar.TabIndex = 564
        Me.BtnCancelar.Values.Text = "Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(29, 85)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(66, 20)
        Me.BtnAceptar.TabIndex = 563
        Me.BtnAceptar.Values.Text = "Aceptar"
        '
        'GBCubeta
        '
        Me.GBCubeta.Controls.Add(Me.BtnCancelarEtiCub)
        Me.GBCubeta.Controls.Add(Me.BtnAceptarEtiCub)
        Me.GBCubeta.Controls.Add(Me.RBResidente_Todos)
        Me.GBCubeta.Controls.Add(Me.RBResidente_Uno)
        Me.GBCubeta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBCubeta.Location = New System.Drawing.Point(1, 27)
        Me.GBCubeta.Name = "GBCubeta"
        Me.GBCubeta.Size = New System.Drawing.Size(273, 99)
        Me.GBCubeta.TabIndex = 570
        Me.GBCubeta.TabStop = False
        Me.GBCubeta.Text = "Imprimir Etiquetas Cubeta Del :"
        Me.GBCubeta.Visible = False
        '
        'BtnCancelarEtiCub
        '
        Me.BtnCancelarEtiCub.Location = New System.Drawing.Point(164, 73)
        Me.BtnCancelarEtiCub.Name = "BtnCancelarEtiCub"
        Me.BtnCancelarEtiCub.Size = New System.Drawing.Size(66, 20)
        Me.BtnCancelarEtiCub.TabIndex = 566
        Me.BtnCancelarEtiCub.Values.Text = "Cancelar"
        '
        'BtnAceptarEtiCub
        '
        Me.BtnAceptarEtiCub.Location = New System.Drawing.Point(94, 73)
        Me.BtnAceptarEtiCub.Name = "BtnAceptarEtiCub"
        Me.BtnAceptarEtiCub.Size = New System.Drawing.Size(66, 20)
        Me.BtnAceptarEtiCub.TabIndex = 565
        Me.BtnAceptarEtiCub.Values.Text = "Aceptar"
        '
        'RBResidente_Todos
        '
        Me.RBResidente_Todos.AutoSize = True
        Me.RBResidente_Todos.Location = New System.Drawing.Point(20, 49)
        Me.RBResidente_Todos.Name = "RBResidente_Todos"
        Me.RBResidente_Todos.Size = New System.Drawing.Size(59, 17)
        Me.RBResidente_Todos.TabIndex = 0
        Me.RBResidente_Todos.TabStop = True
        Me.RBResidente_Todos.Tag = "-1"
        Me.RBResidente_Todos.Text = "Todos"
        Me.RBResidente_Todos.UseVisualStyleBackColor = True
        '
        'RBResidente_Uno
        '
        Me.RBResidente_Uno.AutoSize = True
        Me.RBResidente_Uno.Location = New System.Drawing.Point(20, 26)
        Me.RBResidente_Uno.Name = "RBResidente_Uno"
        Me.RBResidente_Uno.Size = New System.Drawing.Size(153, 17)
        Me.RBResidente_Uno.TabIndex = 0
        Me.RBResidente_Uno.TabStop = True
        Me.RBResidente_Uno.Tag = "1"
        Me.RBResidente_Uno.Text = "Residente Selecionado"
        Me.RBResidente_Uno.UseVisualStyleBackColor = True
        '
        'HistoriaClinica_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 758)
        Me.Controls.Add(Me.GBCubeta)
        Me.Controls.Add(Me.GBGeneral)
        Me.Name = "HistoriaClinica_T_General"
        Me.Text = "HistoriaClinica_T_General"
        Me.Controls.SetChildIndex(Me.GCAviso, 0)
        Me.Controls.SetChildIndex(Me.TlbTabla, 0)
        Me.Controls.SetChildIndex(Me.mnuHerramientas, 0)
        Me.Controls.SetChildIndex(Me.mnuImprimir, 0)
        Me.Controls.SetChildIndex(Me.GC, 0)
        Me.Controls.SetChildIndex(Me.GBGeneral, 0)
        Me.Controls.SetChildIndex(Me.GBCubeta, 0)
        CType(Me.mnuHerramientas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuHerramientas.ResumeLayout(False)
        CType(Me.mnuImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuImprimir.ResumeLayout(False)
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.GC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCAviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVAviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTabla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBGeneral.ResumeLayout(False)
        Me.GBGeneral.PerformLayout()
        CType(Me.BtnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBCubeta.ResumeLayout(False)
        Me.GBCubeta.PerformLayout()
        CType(Me.BtnCancelarEtiCub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAceptarEtiCub, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents txtFecInicio As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents txtFecFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents GBCubeta As System.Windows.Forms.GroupBox
    Friend WithEvents RBResidente_Todos As System.Windows.Forms.RadioButton
    Friend WithEvents RBResidente_Uno As System.Windows.Forms.RadioButton
    Friend WithEvents BtnCancelarEtiCub As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BtnAceptarEtiCub As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
