<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerAutorizaciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerAutorizaciones))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnEliminarAutorizacion = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GCCitas = New DevExpress.XtraGrid.GridControl
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.btnEliminarAutorizacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.GCCitas)
        Me.SplitContainer1.Size = New System.Drawing.Size(581, 360)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 1
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnEliminarAutorizacion)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(581, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 423423540
        '
        'btnEliminarAutorizacion
        '
        Me.btnEliminarAutorizacion.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnEliminarAutorizacion.Location = New System.Drawing.Point(400, 2)
        Me.btnEliminarAutorizacion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEliminarAutorizacion.Name = "btnEliminarAutorizacion"
        Me.btnEliminarAutorizacion.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnEliminarAutorizacion.Size = New System.Drawing.Size(128, 21)
        Me.btnEliminarAutorizacion.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnEliminarAutorizacion.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnEliminarAutorizacion.StateCommon.Back.Image = CType(resources.GetObject("btnEliminarAutorizacion.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnEliminarAutorizacion.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnEliminarAutorizacion.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnEliminarAutorizacion.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEliminarAutorizacion.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnEliminarAutorizacion.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnEliminarAutorizacion.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnEliminarAutorizacion.StateNormal.Back.Image = CType(resources.GetObject("btnEliminarAutorizacion.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnEliminarAutorizacion.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnEliminarAutorizacion.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnEliminarAutorizacion.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnEliminarAutorizacion.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEliminarAutorizacion.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnEliminarAutorizacion.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnEliminarAutorizacion.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnEliminarAutorizacion.StatePressed.Back.Image = CType(resources.GetObject("btnEliminarAutorizacion.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnEliminarAutorizacion.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnEliminarAutorizacion.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnEliminarAutorizacion.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEliminarAutorizacion.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.btnEliminarAutorizacion.TabIndex = 201
        Me.btnEliminarAutorizacion.Tag = "False"
        Me.btnEliminarAutorizacion.Values.Text = "Eliminar Autorizacion"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(10, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'GCCitas
        '
        Me.GCCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(0, 0)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(581, 331)
        Me.GCCitas.TabIndex = 423423537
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
        Me.GVCitas.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.Name = "GVCitas"
        Me.GVCitas.OptionsBehavior.AllowIncrementalSearch = True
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
        Me.GVCitas.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVCitas.OptionsView.ShowAutoFilterRow = True
        Me.GVCitas.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVCitas.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVCitas.OptionsView.ShowFooter = True
        Me.GVCitas.OptionsView.ShowGroupedColumns = True
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.RowHeight = 22
        Me.GVCitas.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCCitas
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'frmVerAutorizaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(581, 360)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVerAutorizaciones"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ver Autorizaciones"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.btnEliminarAutorizacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents btnEliminarAutorizacion As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
