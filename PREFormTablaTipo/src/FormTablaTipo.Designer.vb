<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTablaTipo
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTablaTipo))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnImprimir = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnImprimirCuadricula = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GCTablasTip = New DevExpress.XtraGrid.GridControl()
        Me.GVTablasTip = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutView2 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GCDatosTablaSel = New DevExpress.XtraGrid.GridControl()
        Me.GVDatosTablaSel = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCTablasTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVTablasTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCDatosTablaSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVDatosTablaSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(597, 448)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnImprimir)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnImprimirCuadricula)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(16, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(597, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 11
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(1, 1)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 12
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnImprimir
        '
        Me.TBtnImprimir.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnImprimir.Location = New System.Drawing.Point(507, 0)
        Me.TBtnImprimir.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnImprimir.Name = "TBtnImprimir"
        Me.TBtnImprimir.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnImprimir.Size = New System.Drawing.Size(80, 21)
        Me.TBtnImprimir.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimir.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimir.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimir.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimir.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.TabIndex = 11
        Me.TBtnImprimir.Values.Text = "Imprimir"
        Me.TBtnImprimir.Visible = False
        '
        'TBtnImprimirCuadricula
        '
        Me.TBtnImprimirCuadricula.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnImprimirCuadricula.Location = New System.Drawing.Point(463, 1)
        Me.TBtnImprimirCuadricula.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnImprimirCuadricula.Name = "TBtnImprimirCuadricula"
        Me.TBtnImprimirCuadricula.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnImprimirCuadricula.Size = New System.Drawing.Size(99, 21)
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnImprimirCuadricula.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimirCuadricula.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.TabIndex = 10
        Me.TBtnImprimirCuadricula.Values.Text = "Herramientas"
        Me.TBtnImprimirCuadricula.Visible = False
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(201, 0)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEliminar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 9
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GCTablasTip)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GCDatosTablaSel)
        Me.SplitContainer2.Size = New System.Drawing.Size(597, 419)
        Me.SplitContainer2.SplitterDistance = 197
        Me.SplitContainer2.TabIndex = 0
        '
        'GCTablasTip
        '
        Me.GCTablasTip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCTablasTip.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCTablasTip.EmbeddedNavigator.Name = ""
        Me.GCTablasTip.Location = New System.Drawing.Point(0, 0)
        Me.GCTablasTip.LookAndFeel.SkinName = "Coffee"
        Me.GCTablasTip.MainView = Me.GVTablasTip
        Me.GCTablasTip.Name = "GCTablasTip"
        Me.GCTablasTip.Size = New System.Drawing.Size(197, 419)
        Me.GCTablasTip.TabIndex = 36
        Me.GCTablasTip.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVTablasTip, Me.LayoutView2, Me.GridView1})
        '
        'GVTablasTip
        '
        Me.GVTablasTip.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.Empty.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVTablasTip.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTablasTip.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVTablasTip.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVTablasTip.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTablasTip.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FocusedRow.Options.UseFont = True
        Me.GVTablasTip.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTablasTip.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTablasTip.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTablasTip.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTablasTip.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTablasTip.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTablasTip.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTablasTip.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTablasTip.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTablasTip.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVTablasTip.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.GroupRow.Options.UseFont = True
        Me.GVTablasTip.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVTablasTip.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVTablasTip.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVTablasTip.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVTablasTip.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTablasTip.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVTablasTip.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVTablasTip.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.OddRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.OddRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTablasTip.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVTablasTip.Appearance.Preview.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.Preview.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.Row.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.Row.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVTablasTip.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVTablasTip.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTablasTip.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVTablasTip.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTablasTip.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVTablasTip.Appearance.SelectedRow.Options.UseFont = True
        Me.GVTablasTip.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVTablasTip.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVTablasTip.Appearance.VertLine.Options.UseBackColor = True
        Me.GVTablasTip.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVTablasTip.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GVTablasTip.GridControl = Me.GCTablasTip
        Me.GVTablasTip.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVTablasTip.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVTablasTip.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVTablasTip.Name = "GVTablasTip"
        Me.GVTablasTip.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVTablasTip.OptionsBehavior.Editable = False
        Me.GVTablasTip.OptionsCustomization.AllowRowSizing = True
        Me.GVTablasTip.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVTablasTip.OptionsPrint.AutoWidth = False
        Me.GVTablasTip.OptionsPrint.ExpandAllGroups = False
        Me.GVTablasTip.OptionsPrint.PrintDetails = True
        Me.GVTablasTip.OptionsPrint.PrintFilterInfo = True
        Me.GVTablasTip.OptionsPrint.UsePrintStyles = True
        Me.GVTablasTip.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVTablasTip.OptionsSelection.MultiSelect = True
        Me.GVTablasTip.OptionsView.ColumnAutoWidth = False
        Me.GVTablasTip.OptionsView.EnableAppearanceEvenRow = True
        Me.GVTablasTip.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVTablasTip.OptionsView.RowAutoHeight = True
        Me.GVTablasTip.OptionsView.ShowAutoFilterRow = True
        Me.GVTablasTip.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVTablasTip.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVTablasTip.OptionsView.ShowFooter = True
        Me.GVTablasTip.OptionsView.ShowGroupedColumns = True
        Me.GVTablasTip.OptionsView.ShowGroupPanel = False
        Me.GVTablasTip.PaintStyleName = "MixedXP"
        Me.GVTablasTip.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVTablasTip.ViewCaption = "Personal"
        '
        'LayoutView2
        '
        Me.LayoutView2.GridControl = Me.GCTablasTip
        Me.LayoutView2.Name = "LayoutView2"
        Me.LayoutView2.TemplateCard = Nothing
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GCTablasTip
        Me.GridView1.Name = "GridView1"
        '
        'GCDatosTablaSel
        '
        Me.GCDatosTablaSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GCDatosTablaSel.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GCDatosTablaSel.EmbeddedNavigator.Name = ""
        Me.GCDatosTablaSel.Location = New System.Drawing.Point(0, 0)
        Me.GCDatosTablaSel.LookAndFeel.SkinName = "Coffee"
        Me.GCDatosTablaSel.MainView = Me.GVDatosTablaSel
        Me.GCDatosTablaSel.Name = "GCDatosTablaSel"
        Me.GCDatosTablaSel.Size = New System.Drawing.Size(396, 419)
        Me.GCDatosTablaSel.TabIndex = 37
        Me.GCDatosTablaSel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVDatosTablaSel, Me.LayoutView1, Me.GridView3})
        '
        'GVDatosTablaSel
        '
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.Empty.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVDatosTablaSel.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVDatosTablaSel.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVDatosTablaSel.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FocusedRow.Options.UseFont = True
        Me.GVDatosTablaSel.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVDatosTablaSel.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVDatosTablaSel.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVDatosTablaSel.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVDatosTablaSel.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVDatosTablaSel.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.GroupRow.Options.UseFont = True
        Me.GVDatosTablaSel.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVDatosTablaSel.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVDatosTablaSel.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVDatosTablaSel.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVDatosTablaSel.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.OddRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.OddRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.Preview.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.Preview.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.Row.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.Row.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVDatosTablaSel.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVDatosTablaSel.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVDatosTablaSel.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVDatosTablaSel.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVDatosTablaSel.Appearance.SelectedRow.Options.UseFont = True
        Me.GVDatosTablaSel.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVDatosTablaSel.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVDatosTablaSel.Appearance.VertLine.Options.UseBackColor = True
        Me.GVDatosTablaSel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVDatosTablaSel.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GVDatosTablaSel.GridControl = Me.GCDatosTablaSel
        Me.GVDatosTablaSel.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVDatosTablaSel.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVDatosTablaSel.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVDatosTablaSel.Name = "GVDatosTablaSel"
        Me.GVDatosTablaSel.NewItemRowText = "Inserte una nueva fila desde aqui"
        Me.GVDatosTablaSel.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVDatosTablaSel.OptionsCustomization.AllowRowSizing = True
        Me.GVDatosTablaSel.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVDatosTablaSel.OptionsPrint.AutoWidth = False
        Me.GVDatosTablaSel.OptionsPrint.ExpandAllGroups = False
        Me.GVDatosTablaSel.OptionsPrint.PrintDetails = True
        Me.GVDatosTablaSel.OptionsPrint.PrintFilterInfo = True
        Me.GVDatosTablaSel.OptionsPrint.UsePrintStyles = True
        Me.GVDatosTablaSel.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVDatosTablaSel.OptionsSelection.MultiSelect = True
        Me.GVDatosTablaSel.OptionsView.ColumnAutoWidth = False
        Me.GVDatosTablaSel.OptionsView.EnableAppearanceEvenRow = True
        Me.GVDatosTablaSel.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVDatosTablaSel.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GVDatosTablaSel.OptionsView.RowAutoHeight = True
        Me.GVDatosTablaSel.OptionsView.ShowAutoFilterRow = True
        Me.GVDatosTablaSel.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVDatosTablaSel.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVDatosTablaSel.OptionsView.ShowFooter = True
        Me.GVDatosTablaSel.OptionsView.ShowGroupedColumns = True
        Me.GVDatosTablaSel.OptionsView.ShowGroupPanel = False
        Me.GVDatosTablaSel.PaintStyleName = "MixedXP"
        Me.GVDatosTablaSel.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVDatosTablaSel.ViewCaption = "Personal"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCDatosTablaSel
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GCDatosTablaSel
        Me.GridView3.Name = "GridView3"
        '
        'FormTablaTipo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(597, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTablaTipo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Tablas Auxiliares"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GCTablasTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVTablasTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCDatosTablaSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVDatosTablaSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Public WithEvents TBtnImprimir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents TBtnImprimirCuadricula As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents GCTablasTip As DevExpress.XtraGrid.GridControl
    Private WithEvents GVTablasTip As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents LayoutView2 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Private WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents GCDatosTablaSel As DevExpress.XtraGrid.GridControl
    Private WithEvents GVDatosTablaSel As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Private WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
