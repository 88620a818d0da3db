Partial Class Agenda_F_Comunicacion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup2 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup3 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup4 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup5 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Agenda_F_Comunicacion))
        ButtonBarGroup1 = New Janus.Windows.ButtonBar.ButtonBarGroup
        ButtonBarGroup2 = New Janus.Windows.ButtonBar.ButtonBarGroup
        ButtonBarGroup3 = New Janus.Windows.ButtonBar.ButtonBarGroup
        ButtonBarGroup4 = New Janus.Windows.ButtonBar.ButtonBarGroup
        ButtonBarGroup5 = New Janus.Windows.ButtonBar.ButtonBarGroup
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KrNavAgenda = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.KrPageMensaje = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.BntRelaciones = New Janus.Windows.ButtonBar.ButtonBar
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.txtAntelacion = New System.Windows.Forms.NumericUpDown
        Me.LabelEx10 = New CLPLabel.LabelEx
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFecInicio = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.txtUbicacion = New CLPTextBox.TextBoxEx
        Me.txtAsunto = New CLPTextBox.TextBoxEx
        Me.cmbTipoCita = New CLPComboBox.ComboBoxEx
        Me.txtEnviadoPor = New CLPTextBox.TextBoxEx
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.text_2 = New CLPTextBox.TextBoxEx
        Me.dt_4 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx11 = New CLPLabel.LabelEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx8 = New CLPLabel.LabelEx
        Me.dt_3 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.text_1 = New DevExpress.XtraEditors.MemoEdit
        Me.text_0 = New CLPTextBox.TextBoxEx
        Me.text_6 = New CLPTextBox.TextBoxEx
        Me.text_5 = New CLPTextBox.TextBoxEx
        Me.TDBGPrueba = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KrPageInvolucrados = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.KrNavigatorInvolucrados = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.KrPersonal = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.TDBGridPersonal = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KrCliente = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.TDBGridClientes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KrProyecto = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.TDBGridProyectos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KrProveedor = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.TDBGridProveedores = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KrResidente = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.TDBGridResidentes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.TDBGInvolucradas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.LblNombre = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrNavAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrNavAgenda.SuspendLayout()
        CType(Me.KrPageMensaje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrPageMensaje.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.txtAntelacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.text_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGPrueba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrPageInvolucrados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrPageInvolucrados.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.KrNavigatorInvolucrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrPersonal.SuspendLayout()
        CType(Me.TDBGridPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrCliente.SuspendLayout()
        CType(Me.TDBGridClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrProyecto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrProyecto.SuspendLayout()
        CType(Me.TDBGridProyectos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrProveedor.SuspendLayout()
        CType(Me.TDBGridProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrResidente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KrResidente.SuspendLayout()
        CType(Me.TDBGridResidentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGInvolucradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'SplitContainer1
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.KrNavAgenda)
        Me.SplitContainer1.Size = New System.Drawing.Size(826, 656)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        'KryptonPanelToolBarFicha
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(826, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 11
        'TBtnNuevo
        Me.TBtnNuevo.Location = New System.Drawing.Point(139, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 202
        Me.TBtnNuevo.Values.Text = "Nuevo"
        'TBtnCerrar
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(78, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Cerrar"
        'TBtnAceptar
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 2)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 200
        Me.TBtnAceptar.Values.Text = "Aceptar"
        'KrNavAgenda
        Me.KrNavAgenda.Bar.CheckButtonStyle = CType(5, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KrNavAgenda.Bar.ItemOrientation = CType(1, ComponentFactory.Krypton.Toolkit.ButtonOrientation)
        Me.KrNavAgenda.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.KrNavAgenda.Button.CloseButton.UniqueName = "1314C617C2F547FF1314C617C2F547FF"
        Me.KrNavAgenda.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.KrNavAgenda.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.KrNavAgenda.Button.ContextButton.UniqueName = "5D55096418AD4B125D55096418AD4B12"
        Me.KrNavAgenda.Button.NextButton.UniqueName = "366DB192E1DD4350366DB192E1DD4350"
        Me.KrNavAgenda.Button.PreviousButton.UniqueName = "6109BCB931BF495A6109BCB931BF495A"
        Me.KrNavAgenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrNavAgenda.Group.GroupBackStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KrNavAgenda.Group.GroupBorderStyle = CType(2, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KrNavAgenda.Location = New System.Drawing.Point(0, 0)
        Me.KrNavAgenda.Name = "KrNavAgenda"
        Me.KrNavAgenda.NavigatorMode = CType(3, ComponentFactory.Krypton.Navigator.NavigatorMode)
        Me.KrNavAgenda.PageBackStyle = CType(30, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KrNavAgenda.Pages.Add(Me.KrPageMensaje)
        Me.KrNavAgenda.Pages.Add(Me.KrPageInvolucrados)
        Me.KrNavAgenda.Panel.PanelBackStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KrNavAgenda.SelectedIndex = 1
        Me.KrNavAgenda.Size = New System.Drawing.Size(826, 627)
        Me.KrNavAgenda.TabIndex = 0
        Me.KrNavAgenda.Text = "KryptonNavigator1"
        'KrPageMensaje
        Me.KrPageMensaje.Controls.Add(Me.SplitContainer3)
        Me.KrPageMensaje.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrPageMensaje.Name = "KrPageMensaje"
        Me.KrPageMensaje.Size = New System.Drawing.Size(822, 596)
        Me.KrPageMensaje.StateNormal.Page.Color1 = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.KrPageMensaje.Tag = "mensaje"
        Me.KrPageMensaje.Text = "Mensaje"
        Me.KrPageMensaje.UniqueName = "F8D605BFE3704961F8D605BFE3704961"
        'SplitContainer3
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.BntRelaciones)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(822, 596)
        Me.SplitContainer3.SplitterDistance = 175
        Me.SplitContainer3.TabIndex = 112
        'BntRelaciones
        Me.BntRelaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.BntRelaciones.BackColorAlphaMode = CType(1, Janus.Windows.ButtonBar.AlphaMode)
        Me.BntRelaciones.BlendColor = System.Drawing.Color.Transparent
        Me.BntRelaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BntRelaciones.DragStyle = CType(1, Janus.Windows.ButtonBar.DragStyle)
        Me.BntRelaciones.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BntRelaciones.ForeColor = System.Drawing.SystemColors.ControlText
        ButtonBarGroup1.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup1.Key = "Personal"
        ButtonBarGroup1.Text = "Personal"
        ButtonBarGroup1.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup1.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup2.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup2.Key = "Cliente"
        ButtonBarGroup2.Text = "Clientes"
        ButtonBarGroup2.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup2.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup3.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ButtonBarGroup3.Key = "PryGestion"
        ButtonBarGroup3.Text = "Proyectos"
        ButtonBarGroup3.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup3.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup4.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ButtonBarGroup4.Key = "Proveedor"
        ButtonBarGroup4.Text = "Proveedores"
        ButtonBarGroup4.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup4.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        ButtonBarGroup5.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarGroup5.Key = "Residentes"
        ButtonBarGroup5.Text = "Residentes"
        ButtonBarGroup5.TextAlignment = CType(0, Janus.Windows.ButtonBar.Alignment)
        ButtonBarGroup5.View = CType(0, Janus.Windows.ButtonBar.ButtonBarView)
        Me.BntRelaciones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1, ButtonBarGroup2, ButtonBarGroup3, ButtonBarGroup4, ButtonBarGroup5})
        Me.BntRelaciones.GroupsFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BntRelaciones.GroupsFormatStyle.BackColorGradient = System.Drawing.Color.White
        Me.BntRelaciones.GroupsFormatStyle.BackgroundGradientMode = CType(3, Janus.Windows.ButtonBar.BackgroundGradientMode)
        Me.BntRelaciones.ItemsFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BntRelaciones.ItemsFormatStyle.BackColorGradient = System.Drawing.Color.White
        Me.BntRelaciones.ItemsFormatStyle.BackgroundGradientMode = CType(3, Janus.Windows.ButtonBar.BackgroundGradientMode)
        Me.BntRelaciones.ItemsFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.BntRelaciones.ItemsFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.BntRelaciones.Location = New System.Drawing.Point(0, 0)
        Me.BntRelaciones.Name = "BntRelaciones"
        Me.BntRelaciones.ScrollLocation = CType(0, Janus.Windows.ButtonBar.ScrollLocation)
        Me.BntRelaciones.SelectedItemFormatStyle.BackColor = System.Drawing.Color.Orange
        Me.BntRelaciones.SelectionArea = CType(1, Janus.Windows.ButtonBar.SelectionArea)
        Me.BntRelaciones.Size = New System.Drawing.Size(175, 596)
        Me.BntRelaciones.TabIndex = 206
        Me.BntRelaciones.Text = "ButtonBar2"
        'SplitContainer4
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer4.Panel1
        Me.SplitContainer4.Panel1.Controls.Add(Me.txtAntelacion)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx10)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx9)
        Me.SplitContainer4.Panel1.Controls.Add(Me.dtFecFin)
        Me.SplitContainer4.Panel1.Controls.Add(Me.dtFecInicio)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx4)
        Me.SplitContainer4.Panel1.Controls.Add(Me.txtUbicacion)
        Me.SplitContainer4.Panel1.Controls.Add(Me.txtAsunto)
        Me.SplitContainer4.Panel1.Controls.Add(Me.cmbTipoCita)
        Me.SplitContainer4.Panel1.Controls.Add(Me.txtEnviadoPor)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx5)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.text_2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.dt_4)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx11)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx8)
        Me.SplitContainer4.Panel1.Controls.Add(Me.dt_3)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx7)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx6)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LabelEx3)
        'SplitContainer4.Panel2
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Size = New System.Drawing.Size(643, 596)
        Me.SplitContainer4.SplitterDistance = 114
        Me.SplitContainer4.TabIndex = 112
        'txtAntelacion
        Me.txtAntelacion.Location = New System.Drawing.Point(550, 48)
        Me.txtAntelacion.Name = "txtAntelacion"
        Me.txtAntelacion.Size = New System.Drawing.Size(40, 20)
        Me.txtAntelacion.TabIndex = 6
        'LabelEx10
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(453, 69)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(77, 13)
        Me.LabelEx10.TabIndex = 121
        Me.LabelEx10.Text = "Vencimiento"
        'LabelEx9
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(355, 69)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(38, 13)
        Me.LabelEx9.TabIndex = 121
        Me.LabelEx9.Text = "Inicio"
        'dtFecFin
        Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFin.Location = New System.Drawing.Point(456, 83)
        Me.dtFecFin.Name = "dtFecFin"
        Me.dtFecFin.ShowCheckBox = True
        Me.dtFecFin.Size = New System.Drawing.Size(108, 20)
        Me.dtFecFin.TabIndex = 8
        Me.dtFecFin.Tag = "3"
        'dtFecInicio
        Me.dtFecInicio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecInicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecInicio.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecInicio.Location = New System.Drawing.Point(357, 83)
        Me.dtFecInicio.Name = "dtFecInicio"
        Me.dtFecInicio.Size = New System.Drawing.Size(93, 20)
        Me.dtFecInicio.TabIndex = 7
        Me.dtFecInicio.Tag = "3"
        'LabelEx4
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(0, 101)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(55, 13)
        Me.LabelEx4.TabIndex = 117
        Me.LabelEx4.Text = "Mensaje"
        'txtUbicacion
        Me.txtUbicacion.BackColor = System.Drawing.Color.White
        Me.txtUbicacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtUbicacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUbicacion.CbBuscarEntidad = Nothing
        Me.txtUbicacion.CbBuscarPosicion = 0
        Me.txtUbicacion.CbDecimals = CType(2, Byte)
        Me.txtUbicacion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtUbicacion.CbEsRequerido = False
        Me.txtUbicacion.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtUbicacion.CbTipoTexto = CLPTextBox.TipTexto.Cadena
        Me.txtUbicacion.CbUserValues = Nothing
        Me.txtUbicacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUbicacion.ForeColor = System.Drawing.Color.Black
        Me.txtUbicacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtUbicacion.Location = New System.Drawing.Point(4, 83)
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Size = New System.Drawing.Size(324, 20)
        Me.txtUbicacion.TabIndex = 2
        Me.txtUbicacion.Tag = "1"
        'txtAsunto
        Me.txtAsunto.BackColor = System.Drawing.Color.White
        Me.txtAsunto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtAsunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAsunto.CbBuscarEntidad = Nothing
        Me.txtAsunto.CbBuscarPosicion = 0
        Me.txtAsunto.CbDecimals = CType(2, Byte)
        Me.txtAsunto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtAsunto.CbEsRequerido = False
        Me.txtAsunto.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtAsunto.CbTipoTexto = CLPTextBox.TipTexto.Cadena
        Me.txtAsunto.CbUserValues = Nothing
        Me.txtAsunto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtAsunto.ForeColor = System.Drawing.Color.Black
        Me.txtAsunto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtAsunto.Location = New System.Drawing.Point(4, 48)
        Me.txtAsunto.Name = "txtAsunto"
        Me.txtAsunto.Size = New System.Drawing.Size(324, 20)
        Me.txtAsunto.TabIndex = 1
        Me.txtAsunto.Tag = "1"
        'cmbTipoCita
        Me.cmbTipoCita.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipoCita.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoCita.BackColor = System.Drawing.Color.White
        Me.cmbTipoCita.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoCita.CbBuscarEntidad = "tipcliente"
        Me.cmbTipoCita.CbBuscarPosicion = 0
        Me.cmbTipoCita.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Cadena
        Me.cmbTipoCita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoCita.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoCita.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoCita.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoCita.FormattingEnabled = True
        Me.cmbTipoCita.Location = New System.Drawing.Point(357, 12)
        Me.cmbTipoCita.Name = "cmbTipoCita"
        Me.cmbTipoCita.Size = New System.Drawing.Size(203, 21)
        Me.cmbTipoCita.TabIndex = 3
        Me.cmbTipoCita.Tag = "3"
        'txtEnviadoPor
        Me.txtEnviadoPor.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEnviadoPor.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEnviadoPor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEnviadoPor.CbBuscarEntidad = Nothing
        Me.txtEnviadoPor.CbBuscarPosicion = 0
        Me.txtEnviadoPor.CbDecimals = CType(2, Byte)
        Me.txtEnviadoPor.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEnviadoPor.CbEsRequerido = False
        Me.txtEnviadoPor.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtEnviadoPor.CbTipoTexto = CLPTextBox.TipTexto.Numeric
        Me.txtEnviadoPor.CbUserValues = Nothing
        Me.txtEnviadoPor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEnviadoPor.ForeColor = System.Drawing.Color.Red
        Me.txtEnviadoPor.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEnviadoPor.Location = New System.Drawing.Point(4, 13)
        Me.txtEnviadoPor.Name = "txtEnviadoPor"
        Me.txtEnviadoPor.ReadOnly = True
        Me.txtEnviadoPor.Size = New System.Drawing.Size(324, 20)
        Me.txtEnviadoPor.TabIndex = 104
        'LabelEx5
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(563, -2)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(40, 13)
        Me.LabelEx5.TabIndex = 111
        Me.LabelEx5.Text = "Fecha"
        'LabelEx2
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(4, -2)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(73, 13)
        Me.LabelEx2.TabIndex = 106
        Me.LabelEx2.Text = "Enviado Por"
        'text_2
        Me.text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_2.CbBuscarEntidad = Nothing
        Me.text_2.CbBuscarPosicion = 0
        Me.text_2.CbDecimals = CType(2, Byte)
        Me.text_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_2.CbEsRequerido = False
        Me.text_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_2.CbTipoTexto = CLPTextBox.TipTexto.Numeric
        Me.text_2.CbUserValues = Nothing
        Me.text_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_2.ForeColor = System.Drawing.Color.Red
        Me.text_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_2.Location = New System.Drawing.Point(566, 14)
        Me.text_2.Name = "text_2"
        Me.text_2.ReadOnly = True
        Me.text_2.Size = New System.Drawing.Size(74, 20)
        Me.text_2.TabIndex = 110
        'dt_4
        Me.dt_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dt_4.CustomFormat = "HH:mm"
        Me.dt_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dt_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.dt_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_4.Location = New System.Drawing.Point(456, 48)
        Me.dt_4.Name = "dt_4"
        Me.dt_4.ShowUpDown = True
        Me.dt_4.Size = New System.Drawing.Size(57, 20)
        Me.dt_4.TabIndex = 5
        'LabelEx11
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(547, 34)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(93, 13)
        Me.LabelEx11.TabIndex = 102
        Me.LabelEx11.Text = "Días antelación"
        'LabelEx1
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(453, 34)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx1.TabIndex = 102
        Me.LabelEx1.Text = "H Final"
        'LabelEx8
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(4, 69)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx8.TabIndex = 103
        Me.LabelEx8.Text = "Ubicación"
        'dt_3
        Me.dt_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dt_3.CustomFormat = "HH:mm"
        Me.dt_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dt_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.dt_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_3.Location = New System.Drawing.Point(357, 48)
        Me.dt_3.Name = "dt_3"
        Me.dt_3.ShowUpDown = True
        Me.dt_3.Size = New System.Drawing.Size(56, 20)
        Me.dt_3.TabIndex = 4
        'LabelEx7
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(4, 32)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(47, 13)
        Me.LabelEx7.TabIndex = 103
        Me.LabelEx7.Text = "Asunto"
        'LabelEx6
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(354, -1)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx6.TabIndex = 103
        Me.LabelEx6.Text = "Tipo Cita"
        'LabelEx3
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(353, 34)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx3.TabIndex = 103
        Me.LabelEx3.Text = "H Inicial"
        'SplitContainer5
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer5.Panel1
        Me.SplitContainer5.Panel1.Controls.Add(Me.text_1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.text_0)
        Me.SplitContainer5.Panel1.Controls.Add(Me.text_6)
        Me.SplitContainer5.Panel1.Controls.Add(Me.text_5)
        'SplitContainer5.Panel2
        Me.SplitContainer5.Panel2.Controls.Add(Me.TDBGPrueba)
        Me.SplitContainer5.Size = New System.Drawing.Size(643, 478)
        Me.SplitContainer5.SplitterDistance = 110
        Me.SplitContainer5.TabIndex = 113
        'text_1
        Me.text_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.text_1.Location = New System.Drawing.Point(0, 0)
        Me.text_1.Name = "text_1"
        Me.text_1.Properties.AcceptsTab = True
        Me.text_1.Size = New System.Drawing.Size(643, 110)
        Me.text_1.TabIndex = 113
        'text_0
        Me.text_0.BackColor = System.Drawing.Color.White
        Me.text_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_0.CbBuscarEntidad = Nothing
        Me.text_0.CbBuscarPosicion = 0
        Me.text_0.CbDecimals = CType(2, Byte)
        Me.text_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_0.CbEsRequerido = False
        Me.text_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_0.CbTipoTexto = CLPTextBox.TipTexto.Cadena
        Me.text_0.CbUserValues = Nothing
        Me.text_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_0.ForeColor = System.Drawing.Color.Black
        Me.text_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_0.Location = New System.Drawing.Point(46, 46)
        Me.text_0.Name = "text_0"
        Me.text_0.Size = New System.Drawing.Size(44, 20)
        Me.text_0.TabIndex = 115
        Me.text_0.Visible = False
        'text_6
        Me.text_6.BackColor = System.Drawing.Color.White
        Me.text_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_6.CbBuscarEntidad = Nothing
        Me.text_6.CbBuscarPosicion = 0
        Me.text_6.CbDecimals = CType(2, Byte)
        Me.text_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_6.CbEsRequerido = False
        Me.text_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_6.CbTipoTexto = CLPTextBox.TipTexto.Cadena
        Me.text_6.CbUserValues = Nothing
        Me.text_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_6.ForeColor = System.Drawing.Color.Black
        Me.text_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_6.Location = New System.Drawing.Point(237, 58)
        Me.text_6.Name = "text_6"
        Me.text_6.Size = New System.Drawing.Size(44, 20)
        Me.text_6.TabIndex = 113
        Me.text_6.Text = "1"
        Me.text_6.Visible = False
        'text_5
        Me.text_5.BackColor = System.Drawing.Color.White
        Me.text_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.text_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_5.CbBuscarEntidad = Nothing
        Me.text_5.CbBuscarPosicion = 0
        Me.text_5.CbDecimals = CType(2, Byte)
        Me.text_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.text_5.CbEsRequerido = False
        Me.text_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.text_5.CbTipoTexto = CLPTextBox.TipTexto.Cadena
        Me.text_5.CbUserValues = Nothing
        Me.text_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.text_5.ForeColor = System.Drawing.Color.Black
        Me.text_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.text_5.Location = New System.Drawing.Point(139, 46)
        Me.text_5.Name = "text_5"
        Me.text_5.Size = New System.Drawing.Size(44, 20)
        Me.text_5.TabIndex = 114
        Me.text_5.Text = "0"
        Me.text_5.Visible = False
        'TDBGPrueba
        Me.TDBGPrueba.AllowArrows = False
        Me.TDBGPrueba.AllowUpdate = False
        Me.TDBGPrueba.AllowUpdateOnBlur = False
        Me.TDBGPrueba.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGPrueba.CaptionHeight = 17
        Me.TDBGPrueba.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGPrueba.CellTipsDelay = 5
        Me.TDBGPrueba.ColumnFooters = True
        Me.TDBGPrueba.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy
        Me.TDBGPrueba.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGPrueba.ExtendRightColumn = True
        Me.TDBGPrueba.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGPrueba.Images.Add(CType(resources.GetObject("TDBGPrueba.Images"), System.Drawing.Image))
        Me.TDBGPrueba.LinesPerRow = 1
        Me.TDBGPrueba.Location = New System.Drawing.Point(0, 0)
        Me.TDBGPrueba.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.TDBGPrueba.Name = "TDBGPrueba"
        Me.TDBGPrueba.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGPrueba.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGPrueba.PreviewInfo.ZoomFactor = 75
        Me.TDBGPrueba.PrintInfo.PageSettings = CType(resources.GetObject("TDBGPrueba.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGPrueba.RowHeight = 19
        Me.TDBGPrueba.Size = New System.Drawing.Size(643, 364)
        Me.TDBGPrueba.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGPrueba.TabIndex = 112
        Me.TDBGPrueba.Text = "C1TrueDBGrid1"
        Me.TDBGPrueba.PropBag = resources.GetString("TDBGPrueba.PropBag")
        'KrPageInvolucrados
        Me.KrPageInvolucrados.Controls.Add(Me.SplitContainer2)
        Me.KrPageInvolucrados.Controls.Add(Me.LblNombre)
        Me.KrPageInvolucrados.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrPageInvolucrados.Name = "KrPageInvolucrados"
        Me.KrPageInvolucrados.Size = New System.Drawing.Size(822, 596)
        Me.KrPageInvolucrados.Tag = "involucrados"
        Me.KrPageInvolucrados.Text = "Informacion Adicional"
        Me.KrPageInvolucrados.UniqueName = "0F3FC583442244C60F3FC583442244C6"
        'SplitContainer2
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.Controls.Add(Me.KrNavigatorInvolucrados)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.TDBGInvolucradas)
        Me.SplitContainer2.Size = New System.Drawing.Size(822, 596)
        Me.SplitContainer2.SplitterDistance = 250
        Me.SplitContainer2.TabIndex = 113
        'KrNavigatorInvolucrados
        Me.KrNavigatorInvolucrados.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.KrNavigatorInvolucrados.Button.CloseButton.UniqueName = "C49304225BE64442C49304225BE64442"
        Me.KrNavigatorInvolucrados.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.KrNavigatorInvolucrados.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.KrNavigatorInvolucrados.Button.ContextButton.UniqueName = "0BE141C4A64943430BE141C4A6494343"
        Me.KrNavigatorInvolucrados.Button.NextButton.UniqueName = "FD04A44CF6204899FD04A44CF6204899"
        Me.KrNavigatorInvolucrados.Button.PreviousButton.UniqueName = "6ABF8BB361C649256ABF8BB361C64925"
        Me.KrNavigatorInvolucrados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrNavigatorInvolucrados.Group.GroupBackStyle = CType(3, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KrNavigatorInvolucrados.Group.GroupBorderStyle = CType(23, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KrNavigatorInvolucrados.Header.HeaderVisiblePrimary = False
        Me.KrNavigatorInvolucrados.Location = New System.Drawing.Point(0, 0)
        Me.KrNavigatorInvolucrados.Name = "KrNavigatorInvolucrados"
        Me.KrNavigatorInvolucrados.NavigatorMode = CType(9, ComponentFactory.Krypton.Navigator.NavigatorMode)
        Me.KrNavigatorInvolucrados.PageBackStyle = CType(12, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KrNavigatorInvolucrados.Pages.Add(Me.KrPersonal)
        Me.KrNavigatorInvolucrados.Pages.Add(Me.KrCliente)
        Me.KrNavigatorInvolucrados.Pages.Add(Me.KrProyecto)
        Me.KrNavigatorInvolucrados.Pages.Add(Me.KrProveedor)
        Me.KrNavigatorInvolucrados.Pages.Add(Me.KrResidente)
        Me.KrNavigatorInvolucrados.SelectedIndex = 1
        Me.KrNavigatorInvolucrados.Size = New System.Drawing.Size(250, 596)
        Me.KrNavigatorInvolucrados.TabIndex = 112
        'KrPersonal
        Me.KrPersonal.Controls.Add(Me.TDBGridPersonal)
        Me.KrPersonal.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrPersonal.Name = "KrPersonal"
        Me.KrPersonal.Size = New System.Drawing.Size(248, 499)
        Me.KrPersonal.Tag = "personal"
        Me.KrPersonal.Text = "Personal"
        Me.KrPersonal.UniqueName = "E2612B244CF44B48E2612B244CF44B48"
        'TDBGridPersonal
        Me.TDBGridPersonal.AllowArrows = False
        Me.TDBGridPersonal.AllowColMove = False
        Me.TDBGridPersonal.AllowColSelect = False
        Me.TDBGridPersonal.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.TDBGridPersonal.AllowUpdate = False
        Me.TDBGridPersonal.AllowUpdateOnBlur = False
        Me.TDBGridPersonal.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGridPersonal.CaptionHeight = 17
        Me.TDBGridPersonal.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGridPersonal.CellTipsDelay = 5
        Me.TDBGridPersonal.ColumnFooters = True
        Me.TDBGridPersonal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGridPersonal.ExtendRightColumn = True
        Me.TDBGridPersonal.FilterBar = True
        Me.TDBGridPersonal.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGridPersonal.Images.Add(CType(resources.GetObject("TDBGridPersonal.Images"), System.Drawing.Image))
        Me.TDBGridPersonal.Images.Add(CType(resources.GetObject("TDBGridPersonal.Images1"), System.Drawing.Image))
        Me.TDBGridPersonal.Images.Add(CType(resources.GetObject("TDBGridPersonal.Images2"), System.Drawing.Image))
        Me.TDBGridPersonal.LinesPerRow = 1
        Me.TDBGridPersonal.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridPersonal.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGridPersonal.Name = "TDBGridPersonal"
        Me.TDBGridPersonal.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridPersonal.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridPersonal.PreviewInfo.ZoomFactor = 75
        Me.TDBGridPersonal.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridPersonal.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridPersonal.RecordSelectors = False
        Me.TDBGridPersonal.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridPersonal.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridPersonal.RowHeight = 19
        Me.TDBGridPersonal.RowSubDividerColor = System.Drawing.Color.Transparent
        Me.TDBGridPersonal.Size = New System.Drawing.Size(248, 499)
        Me.TDBGridPersonal.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGridPersonal.TabIndex = 12
        Me.TDBGridPersonal.Tag = "personal"
        Me.TDBGridPersonal.Text = "C1TrueDBGrid1"
        Me.TDBGridPersonal.PropBag = resources.GetString("TDBGridPersonal.PropBag")
        'KrCliente
        Me.KrCliente.Controls.Add(Me.TDBGridClientes)
        Me.KrCliente.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrCliente.Name = "KrCliente"
        Me.KrCliente.Size = New System.Drawing.Size(248, 499)
        Me.KrCliente.Tag = "cliente"
        Me.KrCliente.Text = "Clientes"
        Me.KrCliente.UniqueName = "4F82101A672D49D24F82101A672D49D2"
        If (aplicacion = "TALLEZO") Then
            Me.KrCliente.Visible = False
        End If
        'TDBGridClientes
        Me.TDBGridClientes.AllowArrows = False
        Me.TDBGridClientes.AllowColMove = False
        Me.TDBGridClientes.AllowColSelect = False
        Me.TDBGridClientes.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.TDBGridClientes.AllowUpdate = False
        Me.TDBGridClientes.AllowUpdateOnBlur = False
        Me.TDBGridClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGridClientes.CaptionHeight = 17
        Me.TDBGridClientes.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGridClientes.CellTipsDelay = 5
        Me.TDBGridClientes.ColumnFooters = True
        Me.TDBGridClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGridClientes.ExtendRightColumn = True
        Me.TDBGridClientes.FilterBar = True
        Me.TDBGridClientes.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGridClientes.Images.Add(CType(resources.GetObject("TDBGridClientes.Images"), System.Drawing.Image))
        Me.TDBGridClientes.Images.Add(CType(resources.GetObject("TDBGridClientes.Images1"), System.Drawing.Image))
        Me.TDBGridClientes.Images.Add(CType(resources.GetObject("TDBGridClientes.Images2"), System.Drawing.Image))
        Me.TDBGridClientes.LinesPerRow = 1
        Me.TDBGridClientes.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridClientes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGridClientes.Name = "TDBGridClientes"
        Me.TDBGridClientes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridClientes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridClientes.PreviewInfo.ZoomFactor = 75
        Me.TDBGridClientes.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridClientes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridClientes.RecordSelectors = False
        Me.TDBGridClientes.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridClientes.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridClientes.RowHeight = 19
        Me.TDBGridClientes.RowSubDividerColor = System.Drawing.Color.Transparent
        Me.TDBGridClientes.Size = New System.Drawing.Size(248, 499)
        Me.TDBGridClientes.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGridClientes.TabIndex = 12
        Me.TDBGridClientes.Tag = "residente"
        Me.TDBGridClientes.Text = "C1TrueDBGrid3"
        Me.TDBGridClientes.PropBag = resources.GetString("TDBGridClientes.PropBag")
        'KrProyecto
        Me.KrProyecto.Controls.Add(Me.TDBGridProyectos)
        Me.KrProyecto.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrProyecto.Name = "KrProyecto"
        Me.KrProyecto.Size = New System.Drawing.Size(248, 499)
        Me.KrProyecto.Tag = "proyecto"
        Me.KrProyecto.Text = "Proyectos"
        Me.KrProyecto.UniqueName = "1CBB955558444ED91CBB955558444ED9"
        If (aplicacion = "TALLEZO") Then
            Me.KrProyecto.Visible = False
        End If
        'TDBGridProyectos
        Me.TDBGridProyectos.AllowArrows = False
        Me.TDBGridProyectos.AllowColMove = False
        Me.TDBGridProyectos.AllowColSelect = False
        Me.TDBGridProyectos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.TDBGridProyectos.AllowUpdate = False
        Me.TDBGridProyectos.AllowUpdateOnBlur = False
        Me.TDBGridProyectos.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGridProyectos.CaptionHeight = 17
        Me.TDBGridProyectos.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGridProyectos.CellTipsDelay = 5
        Me.TDBGridProyectos.ColumnFooters = True
        Me.TDBGridProyectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGridProyectos.ExtendRightColumn = True
        Me.TDBGridProyectos.FilterBar = True
        Me.TDBGridProyectos.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGridProyectos.Images.Add(CType(resources.GetObject("TDBGridProyectos.Images"), System.Drawing.Image))
        Me.TDBGridProyectos.Images.Add(CType(resources.GetObject("TDBGridProyectos.Images1"), System.Drawing.Image))
        Me.TDBGridProyectos.Images.Add(CType(resources.GetObject("TDBGridProyectos.Images2"), System.Drawing.Image))
        Me.TDBGridProyectos.LinesPerRow = 1
        Me.TDBGridProyectos.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridProyectos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGridProyectos.Name = "TDBGridProyectos"
        Me.TDBGridProyectos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridProyectos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridProyectos.PreviewInfo.ZoomFactor = 75
        Me.TDBGridProyectos.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridProyectos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridProyectos.RecordSelectors = False
        Me.TDBGridProyectos.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridProyectos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridProyectos.RowHeight = 19
        Me.TDBGridProyectos.RowSubDividerColor = System.Drawing.Color.Transparent
        Me.TDBGridProyectos.Size = New System.Drawing.Size(248, 499)
        Me.TDBGridProyectos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGridProyectos.TabIndex = 13
        Me.TDBGridProyectos.Tag = "personal"
        Me.TDBGridProyectos.Text = "C1TrueDBGrid1"
        Me.TDBGridProyectos.PropBag = resources.GetString("TDBGridProyectos.PropBag")
        'KrProveedor
        Me.KrProveedor.Controls.Add(Me.TDBGridProveedores)
        Me.KrProveedor.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrProveedor.Name = "KrProveedor"
        Me.KrProveedor.Size = New System.Drawing.Size(248, 499)
        Me.KrProveedor.Tag = "proveedor"
        Me.KrProveedor.Text = "Proveedores"
        Me.KrProveedor.UniqueName = "5293D85C6649417F5293D85C6649417F"
        'TDBGridProveedores
        Me.TDBGridProveedores.AllowArrows = False
        Me.TDBGridProveedores.AllowColMove = False
        Me.TDBGridProveedores.AllowColSelect = False
        Me.TDBGridProveedores.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.TDBGridProveedores.AllowUpdate = False
        Me.TDBGridProveedores.AllowUpdateOnBlur = False
        Me.TDBGridProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGridProveedores.CaptionHeight = 17
        Me.TDBGridProveedores.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGridProveedores.CellTipsDelay = 5
        Me.TDBGridProveedores.ColumnFooters = True
        Me.TDBGridProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGridProveedores.ExtendRightColumn = True
        Me.TDBGridProveedores.FilterBar = True
        Me.TDBGridProveedores.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGridProveedores.Images.Add(CType(resources.GetObject("TDBGridProveedores.Images"), System.Drawing.Image))
        Me.TDBGridProveedores.Images.Add(CType(resources.GetObject("TDBGridProveedores.Images1"), System.Drawing.Image))
        Me.TDBGridProveedores.Images.Add(CType(resources.GetObject("TDBGridProveedores.Images2"), System.Drawing.Image))
        Me.TDBGridProveedores.LinesPerRow = 1
        Me.TDBGridProveedores.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridProveedores.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGridProveedores.Name = "TDBGridProveedores"
        Me.TDBGridProveedores.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridProveedores.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridProveedores.PreviewInfo.ZoomFactor = 75
        Me.TDBGridProveedores.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridProveedores.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridProveedores.RecordSelectors = False
        Me.TDBGridProveedores.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridProveedores.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridProveedores.RowHeight = 19
        Me.TDBGridProveedores.RowSubDividerColor = System.Drawing.Color.Transparent
        Me.TDBGridProveedores.Size = New System.Drawing.Size(248, 499)
        Me.TDBGridProveedores.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGridProveedores.TabIndex = 14
        Me.TDBGridProveedores.Tag = "personal"
        Me.TDBGridProveedores.Text = "C1TrueDBGrid1"
        Me.TDBGridProveedores.PropBag = resources.GetString("TDBGridProveedores.PropBag")
        'KrResidente
        Me.KrResidente.Controls.Add(Me.TDBGridResidentes)
        Me.KrResidente.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KrResidente.Name = "KrResidente"
        Me.KrResidente.Size = New System.Drawing.Size(248, 499)
        Me.KrResidente.Tag = "residente"
        Me.KrResidente.Text = "Residentes"
        Me.KrResidente.UniqueName = "4F82101A672D49D24F82101A672D49D2"
        If (aplicacion = "EVDELIA") Then
            Me.KrResidente.Visible = False
        End If
        'TDBGridResidentes
        Me.TDBGridResidentes.AllowArrows = False
        Me.TDBGridResidentes.AllowColMove = False
        Me.TDBGridResidentes.AllowColSelect = False
        Me.TDBGridResidentes.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.TDBGridResidentes.AllowUpdate = False
        Me.TDBGridResidentes.AllowUpdateOnBlur = False
        Me.TDBGridResidentes.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGridResidentes.CaptionHeight = 17
        Me.TDBGridResidentes.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGridResidentes.CellTipsDelay = 5
        Me.TDBGridResidentes.ColumnFooters = True
        Me.TDBGridResidentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGridResidentes.ExtendRightColumn = True
        Me.TDBGridResidentes.FilterBar = True
        Me.TDBGridResidentes.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGridResidentes.Images.Add(CType(resources.GetObject("TDBGridResidentes.Images"), System.Drawing.Image))
        Me.TDBGridResidentes.Images.Add(CType(resources.GetObject("TDBGridResidentes.Images1"), System.Drawing.Image))
        Me.TDBGridResidentes.Images.Add(CType(resources.GetObject("TDBGridResidentes.Images2"), System.Drawing.Image))
        Me.TDBGridResidentes.LinesPerRow = 1
        Me.TDBGridResidentes.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridResidentes.MaintainRowCurrency = True
        Me.TDBGridResidentes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGridResidentes.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGridResidentes.Name = "TDBGridResidentes"
        Me.TDBGridResidentes.PictureHeaderRow = CType(resources.GetObject("TDBGridResidentes.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGridResidentes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGridResidentes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGridResidentes.PreviewInfo.ZoomFactor = 75
        Me.TDBGridResidentes.PrintInfo.PageSettings = CType(resources.GetObject("TDBGridResidentes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGridResidentes.RecordSelectors = False
        Me.TDBGridResidentes.RowDivider.Color = System.Drawing.Color.Transparent
        Me.TDBGridResidentes.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.TDBGridResidentes.RowHeight = 19
        Me.TDBGridResidentes.RowSubDividerColor = System.Drawing.Color.Transparent
        Me.TDBGridResidentes.Size = New System.Drawing.Size(248, 499)
        Me.TDBGridResidentes.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGridResidentes.TabIndex = 12
        Me.TDBGridResidentes.Tag = "residentes"
        Me.TDBGridResidentes.Text = "C1TrueDBGrid3"
        Me.TDBGridResidentes.PropBag = resources.GetString("TDBGridResidentes.PropBag")
        'TDBGInvolucradas
        Me.TDBGInvolucradas.AllowArrows = False
        Me.TDBGInvolucradas.AllowUpdate = False
        Me.TDBGInvolucradas.AllowUpdateOnBlur = False
        Me.TDBGInvolucradas.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGInvolucradas.CaptionHeight = 17
        Me.TDBGInvolucradas.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGInvolucradas.CellTipsDelay = 5
        Me.TDBGInvolucradas.ColumnFooters = True
        Me.TDBGInvolucradas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGInvolucradas.ExtendRightColumn = True
        Me.TDBGInvolucradas.FilterBar = True
        Me.TDBGInvolucradas.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGInvolucradas.Images.Add(CType(resources.GetObject("TDBGInvolucradas.Images"), System.Drawing.Image))
        Me.TDBGInvolucradas.LinesPerRow = 1
        Me.TDBGInvolucradas.Location = New System.Drawing.Point(0, 0)
        Me.TDBGInvolucradas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.TDBGInvolucradas.Name = "TDBGInvolucradas"
        Me.TDBGInvolucradas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGInvolucradas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGInvolucradas.PreviewInfo.ZoomFactor = 75
        Me.TDBGInvolucradas.PrintInfo.PageSettings = CType(resources.GetObject("TDBGInvolucradas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGInvolucradas.RowHeight = 19
        Me.TDBGInvolucradas.Size = New System.Drawing.Size(568, 596)
        Me.TDBGInvolucradas.SpringMode = True
        Me.TDBGInvolucradas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGInvolucradas.TabIndex = 110
        Me.TDBGInvolucradas.Text = "C1TrueDBGrid1"
        Me.TDBGInvolucradas.PropBag = resources.GetString("TDBGInvolucradas.PropBag")
        'LblNombre
        Me.LblNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.LblNombre.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.Location = New System.Drawing.Point(235, 38)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(100, 100)
        Me.LblNombre.TabIndex = 111
        Me.LblNombre.Text = "Seleccione"
        'Agenda_F_Comunicacion
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 656)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Agenda_F_Comunicacion"
        Me.ShowInTaskbar = False
        Me.Text = "Agenda"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrNavAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrNavAgenda.ResumeLayout(False)
        CType(Me.KrPageMensaje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrPageMensaje.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.BntRelaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.txtAntelacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.text_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGPrueba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrPageInvolucrados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrPageInvolucrados.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.KrNavigatorInvolucrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrPersonal.ResumeLayout(False)
        CType(Me.TDBGridPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrCliente.ResumeLayout(False)
        CType(Me.TDBGridClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrProyecto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrProyecto.ResumeLayout(False)
        CType(Me.TDBGridProyectos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrProveedor.ResumeLayout(False)
        CType(Me.TDBGridProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrResidente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KrResidente.ResumeLayout(False)
        CType(Me.TDBGridResidentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGInvolucradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
