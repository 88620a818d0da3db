<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlergias
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlergias))
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GCAlergias = New DevExpress.XtraGrid.GridControl
        Me.GVAlergias = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView3 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.cmbTipAlergia = New CLPComboBox.ComboBoxEx
        Me.cmdCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cmdGuardar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtAleDescripcion = New System.Windows.Forms.TextBox
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCAlergias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVAlergias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.cmdCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdGuardar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridHeaderRowList
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(978, 32)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassCheckedStable
        Me.KryptonPanelToolBarFicha.TabIndex = 146
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(245, 3)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEliminar.Size = New System.Drawing.Size(65, 26)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 12
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Location = New System.Drawing.Point(172, 3)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnEditar.Size = New System.Drawing.Size(69, 26)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 11
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(110, 3)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnNuevo.Size = New System.Drawing.Size(57, 26)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 10
        Me.TBtnNuevo.Values.Text = "Nuevo"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(10, 3)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 26)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 6
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(84, 13)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx1.TabIndex = 143
        Me.LabelEx1.Text = "Tipo Alergia"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(3, 13)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx12.TabIndex = 143
        Me.LabelEx12.Text = "Alergia"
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(978, 568)
        Me.SplitContainer1.SplitterDistance = 29
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GCAlergias)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(978, 535)
        Me.SplitContainer2.SplitterDistance = 326
        Me.SplitContainer2.TabIndex = 0
        '
        'GCAlergias
        '
        Me.GCAlergias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCAlergias.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCAlergias.EmbeddedNavigator.Name = ""
        Me.GCAlergias.Location = New System.Drawing.Point(0, 0)
        Me.GCAlergias.LookAndFeel.SkinName = "Coffee"
        Me.GCAlergias.MainView = Me.GVAlergias
        Me.GCAlergias.Name = "GCAlergias"
        Me.GCAlergias.Size = New System.Drawing.Size(326, 535)
        Me.GCAlergias.TabIndex = 141
        Me.GCAlergias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVAlergias, Me.LayoutView3})
        '
        'GVAlergias
        '
        Me.GVAlergias.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVAlergias.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVAlergias.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVAlergias.Appearance.Empty.Options.UseBackColor = True
        Me.GVAlergias.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAlergias.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVAlergias.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAlergias.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVAlergias.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVAlergias.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVAlergias.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVAlergias.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVAlergias.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAlergias.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FocusedRow.Options.UseFont = True
        Me.GVAlergias.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAlergias.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAlergias.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVAlergias.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVAlergias.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAlergias.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAlergias.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVAlergias.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVAlergias.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAlergias.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAlergias.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVAlergias.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVAlergias.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAlergias.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVAlergias.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVAlergias.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAlergias.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAlergias.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVAlergias.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.GroupRow.Options.UseFont = True
        Me.GVAlergias.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVAlergias.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVAlergias.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVAlergias.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVAlergias.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVAlergias.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVAlergias.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAlergias.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVAlergias.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVAlergias.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVAlergias.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVAlergias.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.OddRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.OddRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAlergias.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVAlergias.Appearance.Preview.Options.UseBackColor = True
        Me.GVAlergias.Appearance.Preview.Options.UseForeColor = True
        Me.GVAlergias.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVAlergias.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.Row.Options.UseBackColor = True
        Me.GVAlergias.Appearance.Row.Options.UseForeColor = True
        Me.GVAlergias.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVAlergias.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVAlergias.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVAlergias.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVAlergias.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAlergias.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAlergias.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAlergias.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVAlergias.Appearance.SelectedRow.Options.UseFont = True
        Me.GVAlergias.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVAlergias.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVAlergias.Appearance.VertLine.Options.UseBackColor = True
        Me.GVAlergias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVAlergias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GVAlergias.GridControl = Me.GCAlergias
        Me.GVAlergias.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVAlergias.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVAlergias.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GVAlergias.Name = "GVAlergias"
        Me.GVAlergias.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVAlergias.OptionsBehavior.Editable = False
        Me.GVAlergias.OptionsCustomization.AllowRowSizing = True
        Me.GVAlergias.OptionsCustomization.AllowSort = False
        Me.GVAlergias.OptionsDetail.EnableMasterViewMode = False
        Me.GVAlergias.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVAlergias.OptionsPrint.AutoWidth = False
        Me.GVAlergias.OptionsPrint.ExpandAllGroups = False
        Me.GVAlergias.OptionsPrint.PrintDetails = True
        Me.GVAlergias.OptionsPrint.PrintFilterInfo = True
        Me.GVAlergias.OptionsPrint.UsePrintStyles = True
        Me.GVAlergias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVAlergias.OptionsSelection.MultiSelect = True
        Me.GVAlergias.OptionsView.ColumnAutoWidth = False
        Me.GVAlergias.OptionsView.EnableAppearanceEvenRow = True
        Me.GVAlergias.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVAlergias.OptionsView.RowAutoHeight = True
        Me.GVAlergias.OptionsView.ShowAutoFilterRow = True
        Me.GVAlergias.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVAlergias.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVAlergias.OptionsView.ShowFooter = True
        Me.GVAlergias.OptionsView.ShowGroupedColumns = True
        Me.GVAlergias.OptionsView.ShowGroupPanel = False
        Me.GVAlergias.PaintStyleName = "MixedXP"
        Me.GVAlergias.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GVAlergias.ViewCaption = "Personal"
        '
        'LayoutView3
        '
        Me.LayoutView3.GridControl = Me.GCAlergias
        Me.LayoutView3.Name = "LayoutView3"
        Me.LayoutView3.TemplateCard = Nothing
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbTipAlergia)
        Me.SplitContainer3.Panel1.Controls.Add(Me.LabelEx12)
        Me.SplitContainer3.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmdCancelar)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmdGuardar)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.txtAleDescripcion)
        Me.SplitContainer3.Size = New System.Drawing.Size(648, 535)
        Me.SplitContainer3.SplitterDistance = 42
        Me.SplitContainer3.TabIndex = 0
        '
        'cmbTipAlergia
        '
        Me.cmbTipAlergia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipAlergia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipAlergia.BackColor = System.Drawing.Color.White
        Me.cmbTipAlergia.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipAlergia.CbBuscarEntidad = "tipalergia"
        Me.cmbTipAlergia.CbBuscarPosicion = 0
        Me.cmbTipAlergia.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Descripcion
        Me.cmbTipAlergia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipAlergia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipAlergia.ForeColor = System.Drawing.Color.Black
        Me.cmbTipAlergia.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipAlergia.FormattingEnabled = True
        Me.cmbTipAlergia.Location = New System.Drawing.Point(164, 10)
        Me.cmbTipAlergia.Name = "cmbTipAlergia"
        Me.cmbTipAlergia.Size = New System.Drawing.Size(185, 21)
        Me.cmbTipAlergia.TabIndex = 10271
        Me.cmbTipAlergia.Tag = "1"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.cmdCancelar.Location = New System.Drawing.Point(571, 10)
        Me.cmdCancelar.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.cmdCancelar.Size = New System.Drawing.Size(67, 26)
        Me.cmdCancelar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdCancelar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdCancelar.StateCommon.Back.Image = CType(resources.GetObject("cmdCancelar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.cmdCancelar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdCancelar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdCancelar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmdCancelar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.cmdCancelar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdCancelar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdCancelar.StateNormal.Back.Image = CType(resources.GetObject("cmdCancelar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.cmdCancelar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdCancelar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdCancelar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.cmdCancelar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmdCancelar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdCancelar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdCancelar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdCancelar.StatePressed.Back.Image = CType(resources.GetObject("cmdCancelar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.cmdCancelar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdCancelar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdCancelar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmdCancelar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.cmdCancelar.TabIndex = 6
        Me.cmdCancelar.Values.Text = "Cancelar"
        Me.cmdCancelar.Visible = False
        '
        'cmdGuardar
        '
        Me.cmdGuardar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.cmdGuardar.Location = New System.Drawing.Point(505, 10)
        Me.cmdGuardar.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.cmdGuardar.Size = New System.Drawing.Size(64, 26)
        Me.cmdGuardar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdGuardar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdGuardar.StateCommon.Back.Image = CType(resources.GetObject("cmdGuardar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.cmdGuardar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdGuardar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmdGuardar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.cmdGuardar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdGuardar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdGuardar.StateNormal.Back.Image = CType(resources.GetObject("cmdGuardar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.cmdGuardar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdGuardar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdGuardar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.cmdGuardar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmdGuardar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.cmdGuardar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.cmdGuardar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.cmdGuardar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.cmdGuardar.StatePressed.Back.Image = CType(resources.GetObject("cmdGuardar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.cmdGuardar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.cmdGuardar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.cmdGuardar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.cmdGuardar.TabIndex = 5
        Me.cmdGuardar.Values.Text = "Guardar"
        Me.cmdGuardar.Visible = False
        '
        'txtAleDescripcion
        '
        Me.txtAleDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAleDescripcion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAleDescripcion.Location = New System.Drawing.Point(0, 0)
        Me.txtAleDescripcion.Multiline = True
        Me.txtAleDescripcion.Name = "txtAleDescripcion"
        Me.txtAleDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAleDescripcion.Size = New System.Drawing.Size(648, 489)
        Me.txtAleDescripcion.TabIndex = 147
        '
        'frmAlergias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(978, 568)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmAlergias"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alergias"
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GCAlergias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVAlergias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.cmdCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdGuardar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents LabelEx12 As CLPLabel.LabelEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbTipAlergia As CLPComboBox.ComboBoxEx
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtAleDescripcion As System.Windows.Forms.TextBox
    Public WithEvents GCAlergias As DevExpress.XtraGrid.GridControl
    Public WithEvents GVAlergias As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LayoutView3 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents cmdCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents cmdGuardar As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
