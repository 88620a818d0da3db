<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAvisosTV
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAvisosTV))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.GCCitas = New DevExpress.XtraGrid.GridControl
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GCCitas
        '
        Me.GCCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(0, 0)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(356, 799)
        Me.GCCitas.TabIndex = 33
        Me.GCCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitas, Me.LV})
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
        Me.GVCitas.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.EvenRow.Options.UseFont = True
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
        Me.GVCitas.Appearance.FocusedRow.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.GVCitas.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.OddRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.Options.UseFont = True
        Me.GVCitas.Appearance.OddRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVCitas.Appearance.Preview.Options.UseBackColor = True
        Me.GVCitas.Appearance.Preview.Options.UseFont = True
        Me.GVCitas.Appearance.Preview.Options.UseForeColor = True
        Me.GVCitas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.Row.Options.UseBackColor = True
        Me.GVCitas.Appearance.Row.Options.UseFont = True
        Me.GVCitas.Appearance.Row.Options.UseForeColor = True
        Me.GVCitas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseFont = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.VertLine.Options.UseBackColor = True
        Me.GVCitas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GVCitas.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GVCitas.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVCitas.Name = "GVCitas"
        Me.GVCitas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitas.OptionsCustomization.AllowRowSizing = True
        Me.GVCitas.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GVCitas.OptionsFilter.AllowFilterEditor = False
        Me.GVCitas.OptionsFilter.AllowMRUFilterList = False
        Me.GVCitas.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVCitas.OptionsPrint.AutoWidth = False
        Me.GVCitas.OptionsPrint.ExpandAllGroups = False
        Me.GVCitas.OptionsPrint.PrintDetails = True
        Me.GVCitas.OptionsPrint.PrintFilterInfo = True
        Me.GVCitas.OptionsPrint.UsePrintStyles = True
        Me.GVCitas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVCitas.OptionsSelection.MultiSelect = True
        Me.GVCitas.OptionsView.ColumnAutoWidth = False
        Me.GVCitas.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.GVCitas.OptionsView.ShowDetailButtons = False
        Me.GVCitas.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.OptionsView.ShowIndicator = False
        Me.GVCitas.OptionsView.ShowPreviewLines = False
        Me.GVCitas.OptionsView.ShowVertLines = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.RowHeight = 44
        Me.GVCitas.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVCitas.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCCitas
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frmAvisosTV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 799)
        Me.Controls.Add(Me.GCCitas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAvisosTV"
        Me.Text = "Clinica Modelo"
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
