<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConceptos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConceptos))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GCConceptos = New DevExpress.XtraGrid.GridControl
        Me.GVConceptos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GCConceptos)
        Me.SplitContainer1.Size = New System.Drawing.Size(568, 288)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelCustom1
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(568, 27)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.KryptonPanelToolBarFicha.TabIndex = 13
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.TBtnEliminar.Location = New System.Drawing.Point(80, 1)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEliminar.Size = New System.Drawing.Size(114, 24)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 202
        Me.TBtnEliminar.Values.Text = "Eliminar concepto"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 1)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 24)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 200
        Me.TBtnAceptar.Values.Text = "Aceptar"
        '
        'GCConceptos
        '
        Me.GCConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCConceptos.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCConceptos.EmbeddedNavigator.Name = ""
        Me.GCConceptos.Location = New System.Drawing.Point(0, 0)
        Me.GCConceptos.LookAndFeel.SkinName = "Coffee"
        Me.GCConceptos.MainView = Me.GVConceptos
        Me.GCConceptos.Name = "GCConceptos"
        Me.GCConceptos.Size = New System.Drawing.Size(568, 259)
        Me.GCConceptos.TabIndex = 32
        Me.GCConceptos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVConceptos, Me.LV})
        '
        'GVConceptos
        '
        Me.GVConceptos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.Empty.Options.UseBackColor = True
        Me.GVConceptos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVConceptos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVConceptos.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedRow.Options.UseFont = True
        Me.GVConceptos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVConceptos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseFont = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVConceptos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVConceptos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVConceptos.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVConceptos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVConceptos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.OddRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.OddRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVConceptos.Appearance.Preview.Options.UseBackColor = True
        Me.GVConceptos.Appearance.Preview.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.Row.Options.UseBackColor = True
        Me.GVConceptos.Appearance.Row.Options.UseForeColor = True
        Me.GVConceptos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVConceptos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVConceptos.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.SelectedRow.Options.UseFont = True
        Me.GVConceptos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVConceptos.Appearance.VertLine.Options.UseBackColor = True
        Me.GVConceptos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVConceptos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GVConceptos.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVConceptos.GridControl = Me.GCConceptos
        Me.GVConceptos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVConceptos.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVConceptos.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVConceptos.Name = "GVConceptos"
        Me.GVConceptos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVConceptos.OptionsBehavior.Editable = False
        Me.GVConceptos.OptionsCustomization.AllowRowSizing = True
        Me.GVConceptos.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVConceptos.OptionsPrint.AutoWidth = False
        Me.GVConceptos.OptionsPrint.ExpandAllGroups = False
        Me.GVConceptos.OptionsPrint.PrintDetails = True
        Me.GVConceptos.OptionsPrint.PrintFilterInfo = True
        Me.GVConceptos.OptionsPrint.UsePrintStyles = True
        Me.GVConceptos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVConceptos.OptionsSelection.MultiSelect = True
        Me.GVConceptos.OptionsView.ColumnAutoWidth = False
        Me.GVConceptos.OptionsView.EnableAppearanceEvenRow = True
        Me.GVConceptos.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Flat
        Me.GVConceptos.OptionsView.RowAutoHeight = True
        Me.GVConceptos.OptionsView.ShowAutoFilterRow = True
        Me.GVConceptos.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVConceptos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVConceptos.OptionsView.ShowFooter = True
        Me.GVConceptos.OptionsView.ShowGroupedColumns = True
        Me.GVConceptos.OptionsView.ShowGroupPanel = False
        Me.GVConceptos.PaintStyleName = "MixedXP"
        Me.GVConceptos.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVConceptos.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCConceptos
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'frmConceptos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(568, 288)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmConceptos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Conceptos de la cita"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents GCConceptos As DevExpress.XtraGrid.GridControl
    Public WithEvents GVConceptos As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
