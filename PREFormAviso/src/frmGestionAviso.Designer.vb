<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGestionAviso
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestionAviso))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TDBGLeyendas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.JTab = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.cmbTipoAviso = New CLPComboBox.ComboBoxEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.dtFechFin = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFechIni = New CLPDateTimePicker.DateTimePickerEx
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtAviso = New CLPTextBox.TextBoxEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.TDBGLeyendas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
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
        Me.SplitContainer1.Size = New System.Drawing.Size(705, 445)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 1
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
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(705, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateDisabled.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateDisabled.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateDisabled.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateNormal.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.TabIndex = 12
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(194, 2)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnEliminar.Size = New System.Drawing.Size(65, 21)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 9
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Location = New System.Drawing.Point(124, 2)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnEditar.Size = New System.Drawing.Size(70, 21)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 8
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(66, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Nuevo"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(10, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 6
        Me.TBtnCerrar.Values.Text = "Cerrar"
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.TDBGLeyendas)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer2.Panel2.Controls.Add(Me.JTab)
        Me.SplitContainer2.Size = New System.Drawing.Size(705, 416)
        Me.SplitContainer2.SplitterDistance = 227
        Me.SplitContainer2.TabIndex = 0
        '
        'TDBGLeyendas
        '
        Me.TDBGLeyendas.AllowArrows = False
        Me.TDBGLeyendas.AllowColSelect = False
        Me.TDBGLeyendas.AllowUpdate = False
        Me.TDBGLeyendas.AllowUpdateOnBlur = False
        Me.TDBGLeyendas.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGLeyendas.CaptionHeight = 17
        Me.TDBGLeyendas.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGLeyendas.CellTipsDelay = 5
        Me.TDBGLeyendas.ColumnFooters = True
        Me.TDBGLeyendas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGLeyendas.ExtendRightColumn = True
        Me.TDBGLeyendas.FetchRowStyles = True
        Me.TDBGLeyendas.FilterBar = True
        Me.TDBGLeyendas.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGLeyendas.Images.Add(CType(resources.GetObject("TDBGLeyendas.Images"), System.Drawing.Image))
        Me.TDBGLeyendas.LinesPerRow = 1
        Me.TDBGLeyendas.Location = New System.Drawing.Point(0, 0)
        Me.TDBGLeyendas.MaintainRowCurrency = True
        Me.TDBGLeyendas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGLeyendas.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGLeyendas.Name = "TDBGLeyendas"
        Me.TDBGLeyendas.PictureHeaderRow = CType(resources.GetObject("TDBGLeyendas.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGLeyendas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGLeyendas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGLeyendas.PreviewInfo.ZoomFactor = 75
        Me.TDBGLeyendas.PrintInfo.PageSettings = CType(resources.GetObject("TDBGLeyendas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGLeyendas.RowHeight = 15
        Me.TDBGLeyendas.Size = New System.Drawing.Size(705, 227)
        Me.TDBGLeyendas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGLeyendas.TabIndex = 111
        Me.TDBGLeyendas.Text = "C1TrueDBGrid1"
        Me.TDBGLeyendas.PropBag = resources.GetString("TDBGLeyendas.PropBag")
        '
        'JTab
        '
        Me.JTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JTab.Location = New System.Drawing.Point(0, 0)
        Me.JTab.Name = "JTab"
        Me.JTab.Size = New System.Drawing.Size(705, 185)
        Me.JTab.TabIndex = 97
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Horizontal
        Me.JTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VisualStudio2005
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.LabelEx4)
        Me.UiTabPage1.Controls.Add(Me.cmbTipoAviso)
        Me.UiTabPage1.Controls.Add(Me.LabelEx3)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.dtFechFin)
        Me.UiTabPage1.Controls.Add(Me.dtFechIni)
        Me.UiTabPage1.Controls.Add(Me.btnAceptar)
        Me.UiTabPage1.Controls.Add(Me.btnCancelar)
        Me.UiTabPage1.Controls.Add(Me.txtAviso)
        Me.UiTabPage1.Controls.Add(Me.LabelEx1)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(703, 163)
        Me.UiTabPage1.TabIndex = 0
        Me.UiTabPage1.Text = "Aviso"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(235, 117)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx4.TabIndex = 355
        Me.LabelEx4.Text = "Tipo aviso"
        '
        'cmbTipoAviso
        '
        Me.cmbTipoAviso.BackColor = System.Drawing.Color.White
        Me.cmbTipoAviso.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoAviso.CbBuscarEntidad = "tipperiocidad"
        Me.cmbTipoAviso.CbBuscarPosicion = 0
        Me.cmbTipoAviso.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.TipTexto
        Me.cmbTipoAviso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoAviso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoAviso.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoAviso.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoAviso.FormattingEnabled = True
        Me.cmbTipoAviso.Location = New System.Drawing.Point(238, 131)
        Me.cmbTipoAviso.Name = "cmbTipoAviso"
        Me.cmbTipoAviso.Size = New System.Drawing.Size(191, 21)
        Me.cmbTipoAviso.TabIndex = 354
        Me.cmbTipoAviso.Tag = "31"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(110, 116)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx3.TabIndex = 106
        Me.LabelEx3.Text = "Fecha Fin"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(3, 117)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx2.TabIndex = 105
        Me.LabelEx2.Text = "Fecha Inicio"
        '
        'dtFechFin
        '
        Me.dtFechFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechFin.Checked = False
        Me.dtFechFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechFin.Location = New System.Drawing.Point(113, 132)
        Me.dtFechFin.Name = "dtFechFin"
        Me.dtFechFin.ShowCheckBox = True
        Me.dtFechFin.Size = New System.Drawing.Size(110, 20)
        Me.dtFechFin.TabIndex = 104
        Me.dtFechFin.Tag = "24"
        '
        'dtFechIni
        '
        Me.dtFechIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechIni.Location = New System.Drawing.Point(5, 133)
        Me.dtFechIni.Name = "dtFechIni"
        Me.dtFechIni.Size = New System.Drawing.Size(97, 20)
        Me.dtFechIni.TabIndex = 103
        Me.dtFechIni.Tag = "24"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(563, 136)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(62, 21)
        Me.btnAceptar.TabIndex = 102
        Me.btnAceptar.Values.Text = "Aceptar"
        Me.btnAceptar.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(631, 136)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 21)
        Me.btnCancelar.TabIndex = 101
        Me.btnCancelar.Values.Text = "Cancelar"
        Me.btnCancelar.Visible = False
        '
        'txtAviso
        '
        Me.txtAviso.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtAviso.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtAviso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAviso.CbBuscarEntidad = Nothing
        Me.txtAviso.CbBuscarPosicion = 0
        Me.txtAviso.CbDecimals = CType(2, Byte)
        Me.txtAviso.CbDecSeparator = ","c
        Me.txtAviso.CbEsRequerido = False
        Me.txtAviso.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtAviso.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtAviso.CbUserValues = Nothing
        Me.txtAviso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtAviso.ForeColor = System.Drawing.Color.Red
        Me.txtAviso.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtAviso.Location = New System.Drawing.Point(3, 18)
        Me.txtAviso.Multiline = True
        Me.txtAviso.Name = "txtAviso"
        Me.txtAviso.ReadOnly = True
        Me.txtAviso.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAviso.Size = New System.Drawing.Size(688, 95)
        Me.txtAviso.TabIndex = 100
        Me.txtAviso.Tag = "6"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(2, 2)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx1.TabIndex = 99
        Me.LabelEx1.Text = "Descripción"
        '
        'frmGestionAviso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 445)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGestionAviso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión Avisos"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.TDBGLeyendas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TDBGLeyendas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Protected WithEvents JTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtAviso As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents cmbTipoAviso As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents dtFechFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFechIni As CLPDateTimePicker.DateTimePickerEx
End Class
