<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnas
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColumnas))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnCargarConsulta = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TDBGNOVisibles = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.btnVerTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOcultarTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnVerUna = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOcultarUna = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TDBGVisibles = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TdbgOculto = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCargarConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.TDBGNOVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TdbgOculto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.SplitContainer1.Size = New System.Drawing.Size(915, 710)
        Me.SplitContainer1.SplitterDistance = 35
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCargarConsulta)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelCustom3
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(915, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.LinearSigma
        Me.KryptonPanelToolBarFicha.TabIndex = 14
        '
        'TBtnCargarConsulta
        '
        Me.TBtnCargarConsulta.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCargarConsulta.Location = New System.Drawing.Point(257, 1)
        Me.TBtnCargarConsulta.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCargarConsulta.Name = "TBtnCargarConsulta"
        Me.TBtnCargarConsulta.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCargarConsulta.Size = New System.Drawing.Size(107, 21)
        Me.TBtnCargarConsulta.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StateCommon.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarConsulta.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarConsulta.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarConsulta.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarConsulta.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StateNormal.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarConsulta.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarConsulta.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StatePressed.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarConsulta.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarConsulta.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCargarConsulta.TabIndex = 10
        Me.TBtnCargarConsulta.Values.Text = "Cargar Consulta"
        Me.TBtnCargarConsulta.Visible = False
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(191, 1)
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
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.TBtnEliminar.Visible = False
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Location = New System.Drawing.Point(119, 1)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEditar.Size = New System.Drawing.Size(70, 21)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 8
        Me.TBtnEditar.Values.Text = "Modificar"
        Me.TBtnEditar.Visible = False
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(61, 1)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Nuevo"
        Me.TBtnNuevo.Visible = False
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(6, 1)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.TBtnCerrar.TabIndex = 6
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TdbgOculto)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TDBGNOVisibles)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(915, 671)
        Me.SplitContainer2.SplitterDistance = 430
        Me.SplitContainer2.TabIndex = 0
        '
        'TDBGNOVisibles
        '
        Me.TDBGNOVisibles.AllowArrows = False
        Me.TDBGNOVisibles.AllowColSelect = False
        Me.TDBGNOVisibles.AllowUpdate = False
        Me.TDBGNOVisibles.AllowUpdateOnBlur = False
        Me.TDBGNOVisibles.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGNOVisibles.CaptionHeight = 17
        Me.TDBGNOVisibles.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGNOVisibles.CellTipsDelay = 5
        Me.TDBGNOVisibles.ColumnFooters = True
        Me.TDBGNOVisibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGNOVisibles.ExtendRightColumn = True
        Me.TDBGNOVisibles.FetchRowStyles = True
        Me.TDBGNOVisibles.FilterBar = True
        Me.TDBGNOVisibles.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGNOVisibles.Images.Add(CType(resources.GetObject("TDBGNOVisibles.Images"), System.Drawing.Image))
        Me.TDBGNOVisibles.LinesPerRow = 1
        Me.TDBGNOVisibles.Location = New System.Drawing.Point(0, 0)
        Me.TDBGNOVisibles.MaintainRowCurrency = True
        Me.TDBGNOVisibles.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGNOVisibles.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGNOVisibles.Name = "TDBGNOVisibles"
        Me.TDBGNOVisibles.PictureHeaderRow = CType(resources.GetObject("TDBGNOVisibles.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGNOVisibles.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGNOVisibles.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGNOVisibles.PreviewInfo.ZoomFactor = 75
        Me.TDBGNOVisibles.PrintInfo.PageSettings = CType(resources.GetObject("TDBGNOVisibles.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGNOVisibles.RowHeight = 15
        Me.TDBGNOVisibles.Size = New System.Drawing.Size(430, 671)
        Me.TDBGNOVisibles.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGNOVisibles.TabIndex = 51
        Me.TDBGNOVisibles.Text = "C1TrueDBGrid1"
        Me.TDBGNOVisibles.PropBag = resources.GetString("TDBGNOVisibles.PropBag")
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnVerTodas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOcultarTodas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnVerUna)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOcultarUna)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TDBGVisibles)
        Me.SplitContainer3.Size = New System.Drawing.Size(481, 671)
        Me.SplitContainer3.SplitterDistance = 44
        Me.SplitContainer3.TabIndex = 0
        '
        'btnVerTodas
        '
        Me.btnVerTodas.Location = New System.Drawing.Point(5, 340)
        Me.btnVerTodas.Name = "btnVerTodas"
        Me.btnVerTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnVerTodas.StateCommon.Back.Image = CType(resources.GetObject("btnVerTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerTodas.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnVerTodas.StateNormal.Back.Image = CType(resources.GetObject("btnVerTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnVerTodas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerTodas.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerTodas.StateNormal.Border.Rounding = 6
        Me.btnVerTodas.StateNormal.Border.Width = 2
        Me.btnVerTodas.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnVerTodas, "Ver todas las columnas")
        Me.btnVerTodas.Values.Text = ""
        '
        'btnOcultarTodas
        '
        Me.btnOcultarTodas.Location = New System.Drawing.Point(5, 146)
        Me.btnOcultarTodas.Name = "btnOcultarTodas"
        Me.btnOcultarTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarTodas.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarTodas.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnOcultarTodas.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnOcultarTodas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarTodas.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarTodas.StateNormal.Border.Rounding = 6
        Me.btnOcultarTodas.StateNormal.Border.Width = 2
        Me.btnOcultarTodas.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnOcultarTodas, "Ocultar todas las columnas")
        Me.btnOcultarTodas.Values.Text = ""
        '
        'btnVerUna
        '
        Me.btnVerUna.Location = New System.Drawing.Point(5, 301)
        Me.btnVerUna.Name = "btnVerUna"
        Me.btnVerUna.Size = New System.Drawing.Size(37, 33)
        Me.btnVerUna.StateCommon.Back.Image = CType(resources.GetObject("btnVerUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerUna.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnVerUna.StateNormal.Back.Image = CType(resources.GetObject("btnVerUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnVerUna.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerUna.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerUna.StateNormal.Border.Rounding = 9
        Me.btnVerUna.StateNormal.Border.Width = 2
        Me.btnVerUna.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnVerUna, "Ver la columna seleccionada")
        Me.btnVerUna.Values.Text = ""
        '
        'btnOcultarUna
        '
        Me.btnOcultarUna.Location = New System.Drawing.Point(5, 185)
        Me.btnOcultarUna.Name = "btnOcultarUna"
        Me.btnOcultarUna.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarUna.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarUna.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarUna.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnOcultarUna.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnOcultarUna.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarUna.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarUna.StateNormal.Border.Rounding = 6
        Me.btnOcultarUna.StateNormal.Border.Width = 2
        Me.btnOcultarUna.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnOcultarUna, "Ocultar la columna seleccionada")
        Me.btnOcultarUna.Values.Text = ""
        '
        'TDBGVisibles
        '
        Me.TDBGVisibles.AllowArrows = False
        Me.TDBGVisibles.AllowColSelect = False
        Me.TDBGVisibles.AllowUpdate = False
        Me.TDBGVisibles.AllowUpdateOnBlur = False
        Me.TDBGVisibles.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGVisibles.CaptionHeight = 17
        Me.TDBGVisibles.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGVisibles.CellTipsDelay = 5
        Me.TDBGVisibles.ColumnFooters = True
        Me.TDBGVisibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGVisibles.ExtendRightColumn = True
        Me.TDBGVisibles.FetchRowStyles = True
        Me.TDBGVisibles.FilterBar = True
        Me.TDBGVisibles.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGVisibles.Images.Add(CType(resources.GetObject("TDBGVisibles.Images"), System.Drawing.Image))
        Me.TDBGVisibles.LinesPerRow = 1
        Me.TDBGVisibles.Location = New System.Drawing.Point(0, 0)
        Me.TDBGVisibles.MaintainRowCurrency = True
        Me.TDBGVisibles.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGVisibles.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGVisibles.Name = "TDBGVisibles"
        Me.TDBGVisibles.PictureHeaderRow = CType(resources.GetObject("TDBGVisibles.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGVisibles.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGVisibles.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGVisibles.PreviewInfo.ZoomFactor = 75
        Me.TDBGVisibles.PrintInfo.PageSettings = CType(resources.GetObject("TDBGVisibles.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGVisibles.RowHeight = 15
        Me.TDBGVisibles.Size = New System.Drawing.Size(433, 671)
        Me.TDBGVisibles.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGVisibles.TabIndex = 52
        Me.TDBGVisibles.Text = "C1TrueDBGrid1"
        Me.TDBGVisibles.PropBag = resources.GetString("TDBGVisibles.PropBag")
        '
        'TdbgOculto
        '
        Me.TdbgOculto.CaptionHeight = 17
        Me.TdbgOculto.GroupByCaption = "Drag a column header here to group by that column"
        Me.TdbgOculto.Images.Add(CType(resources.GetObject("TdbgOculto.Images"), System.Drawing.Image))
        Me.TdbgOculto.Location = New System.Drawing.Point(6, 264)
        Me.TdbgOculto.Name = "TdbgOculto"
        Me.TdbgOculto.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TdbgOculto.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TdbgOculto.PreviewInfo.ZoomFactor = 75
        Me.TdbgOculto.PrintInfo.PageSettings = CType(resources.GetObject("C1TrueDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TdbgOculto.RowHeight = 15
        Me.TdbgOculto.Size = New System.Drawing.Size(401, 362)
        Me.TdbgOculto.TabIndex = 52
        Me.TdbgOculto.Text = "C1TrueDBGrid1"
        Me.TdbgOculto.Visible = False
        Me.TdbgOculto.PropBag = resources.GetString("TdbgOculto.PropBag")
        '
        'frmColumnas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 710)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmColumnas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ver/Ocultar Columnas"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCargarConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.TDBGNOVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TdbgOculto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Public WithEvents TBtnCargarConsulta As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Protected WithEvents TDBGNOVisibles As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Protected WithEvents TDBGVisibles As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnOcultarTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnVerTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnVerUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TdbgOculto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
