<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstilosGrid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstilosGrid))
        Me.TBtnCargarDiseño = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtColorFondo1 = New CLPTextBox.TextBoxEx()
        Me.LabelEx4 = New CLPLabel.LabelEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.btnColorFondo2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtColorFondo2 = New CLPTextBox.TextBoxEx()
        Me.btnColorFondo1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.cmbCondiciones = New CLPComboBox.ComboBoxEx()
        Me.cmbColumnas = New CLPComboBox.ComboBoxEx()
        Me.lblEntre = New CLPLabel.LabelEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtTamañoFuente = New CLPTextBox.TextBoxEx()
        Me.txtVal2 = New CLPTextBox.TextBoxEx()
        Me.txtVal1 = New CLPTextBox.TextBoxEx()
        CType(Me.TBtnCargarDiseño, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnColorFondo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnColorFondo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBtnCargarDiseño
        '
        Me.TBtnCargarDiseño.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCargarDiseño.DirtyPaletteCounter = 5
        Me.TBtnCargarDiseño.Location = New System.Drawing.Point(303, 2)
        Me.TBtnCargarDiseño.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCargarDiseño.Name = "TBtnCargarDiseño"
        Me.TBtnCargarDiseño.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnCargarDiseño.Size = New System.Drawing.Size(96, 21)
        Me.TBtnCargarDiseño.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StateCommon.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarDiseño.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarDiseño.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarDiseño.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarDiseño.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StateNormal.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarDiseño.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarDiseño.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StatePressed.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCargarDiseño.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCargarDiseño.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCargarDiseño.TabIndex = 10
        Me.TBtnCargarDiseño.Text = "Cargar Diseño"
        Me.TBtnCargarDiseño.Values.ExtraText = ""
        Me.TBtnCargarDiseño.Values.Image = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnCargarDiseño.Values.Text = "Cargar Diseño"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.DirtyPaletteCounter = 5
        Me.TBtnEliminar.Location = New System.Drawing.Point(240, 2)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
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
        Me.TBtnEliminar.Text = "Eliminar"
        Me.TBtnEliminar.Values.ExtraText = ""
        Me.TBtnEliminar.Values.Image = Nothing
        Me.TBtnEliminar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnEliminar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnEliminar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'txtColorFondo1
        '
        Me.txtColorFondo1.BackColor = System.Drawing.Color.White
        Me.txtColorFondo1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtColorFondo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtColorFondo1.CbBuscarEntidad = Nothing
        Me.txtColorFondo1.CbBuscarPosicion = 0
        Me.txtColorFondo1.CbDecimals = CType(2, Byte)
        Me.txtColorFondo1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtColorFondo1.CbEsRequerido = False
        Me.txtColorFondo1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtColorFondo1.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        Me.txtColorFondo1.CbUserValues = Nothing
        Me.txtColorFondo1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtColorFondo1.ForeColor = System.Drawing.Color.Black
        Me.txtColorFondo1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtColorFondo1.Location = New System.Drawing.Point(47, 126)
        Me.txtColorFondo1.Name = "txtColorFondo1"
        Me.txtColorFondo1.Size = New System.Drawing.Size(190, 20)
        Me.txtColorFondo1.TabIndex = 94
        Me.txtColorFondo1.Text = "Ejemplo"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(283, 165)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(86, 13)
        Me.LabelEx4.TabIndex = 93
        Me.LabelEx4.Text = "Tamaño Letra"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(47, 110)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(93, 13)
        Me.LabelEx3.TabIndex = 93
        Me.LabelEx3.Text = "Color de Fondo "
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCargarDiseño)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(7, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(492, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(20, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateDisabled.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateDisabled.ColorStyle = CType(20, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateDisabled.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(20, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateNormal.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.TabIndex = 15
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.DirtyPaletteCounter = 5
        Me.TBtnEditar.Location = New System.Drawing.Point(187, 2)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnEditar.Size = New System.Drawing.Size(53, 21)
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
        Me.TBtnEditar.Text = "Editar"
        Me.TBtnEditar.Values.ExtraText = ""
        Me.TBtnEditar.Values.Image = Nothing
        Me.TBtnEditar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnEditar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnEditar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnEditar.Values.Text = "Editar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.DirtyPaletteCounter = 5
        Me.TBtnNuevo.Location = New System.Drawing.Point(129, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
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
        Me.TBtnNuevo.Text = "Nuevo"
        Me.TBtnNuevo.Values.ExtraText = ""
        Me.TBtnNuevo.Values.Image = Nothing
        Me.TBtnNuevo.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnNuevo.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnNuevo.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnNuevo.Values.Text = "Nuevo"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.DirtyPaletteCounter = 5
        Me.TBtnCerrar.Location = New System.Drawing.Point(73, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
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
        Me.TBtnCerrar.Text = "Cerrar"
        Me.TBtnCerrar.Values.ExtraText = ""
        Me.TBtnCerrar.Values.Image = Nothing
        Me.TBtnCerrar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnCerrar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnCerrar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.DirtyPaletteCounter = 5
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 2)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 5
        Me.TBtnAceptar.Text = "Aceptar"
        Me.TBtnAceptar.Values.ExtraText = ""
        Me.TBtnAceptar.Values.Image = Nothing
        Me.TBtnAceptar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnAceptar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnAceptar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnAceptar.Values.Text = "Aceptar"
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(492, 516)
        Me.SplitContainer1.SplitterDistance = 26
        Me.SplitContainer1.TabIndex = 4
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
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer2.Panel1.Controls.Add(Me.GridControl1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnColorFondo2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtColorFondo2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnColorFondo1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LabelEx2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtColorFondo1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LabelEx4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LabelEx3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cmbCondiciones)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cmbColumnas)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblEntre)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LabelEx1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnAceptar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtTamañoFuente)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtVal2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtVal1)
        Me.SplitContainer2.Size = New System.Drawing.Size(492, 486)
        Me.SplitContainer2.SplitterDistance = 265
        Me.SplitContainer2.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.LookAndFeel.SkinName = "Coffee"
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(492, 265)
        Me.GridControl1.TabIndex = 26
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.LayoutView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GridView1.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GridView1.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsPrint.AutoWidth = False
        Me.GridView1.OptionsPrint.ExpandAllGroups = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.ViewCaption = "Prueba"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GridControl1
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'btnColorFondo2
        '
        Me.btnColorFondo2.DirtyPaletteCounter = 3
        Me.btnColorFondo2.Location = New System.Drawing.Point(12, 166)
        Me.btnColorFondo2.Name = "btnColorFondo2"
        Me.btnColorFondo2.Size = New System.Drawing.Size(29, 25)
        Me.btnColorFondo2.StateDisabled.Back.Image = CType(resources.GetObject("btnColorFondo2.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo2.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo2.StateNormal.Back.Image = CType(resources.GetObject("btnColorFondo2.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo2.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo2.StatePressed.Back.Image = CType(resources.GetObject("btnColorFondo2.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo2.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo2.StateTracking.Back.Image = CType(resources.GetObject("btnColorFondo2.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo2.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo2.TabIndex = 95
        Me.btnColorFondo2.Tag = "habitacion"
        Me.btnColorFondo2.Text = "Button"
        Me.btnColorFondo2.Values.ExtraText = ""
        Me.btnColorFondo2.Values.Image = Nothing
        Me.btnColorFondo2.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnColorFondo2.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnColorFondo2.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnColorFondo2.Values.Text = "Button"
        '
        'txtColorFondo2
        '
        Me.txtColorFondo2.BackColor = System.Drawing.Color.White
        Me.txtColorFondo2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtColorFondo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtColorFondo2.CbBuscarEntidad = Nothing
        Me.txtColorFondo2.CbBuscarPosicion = 0
        Me.txtColorFondo2.CbDecimals = CType(2, Byte)
        Me.txtColorFondo2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtColorFondo2.CbEsRequerido = False
        Me.txtColorFondo2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtColorFondo2.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        Me.txtColorFondo2.CbUserValues = Nothing
        Me.txtColorFondo2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtColorFondo2.ForeColor = System.Drawing.Color.Black
        Me.txtColorFondo2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtColorFondo2.Location = New System.Drawing.Point(47, 171)
        Me.txtColorFondo2.Name = "txtColorFondo2"
        Me.txtColorFondo2.Size = New System.Drawing.Size(190, 20)
        Me.txtColorFondo2.TabIndex = 94
        Me.txtColorFondo2.Text = "Ejemplo"
        '
        'btnColorFondo1
        '
        Me.btnColorFondo1.DirtyPaletteCounter = 3
        Me.btnColorFondo1.Location = New System.Drawing.Point(12, 121)
        Me.btnColorFondo1.Name = "btnColorFondo1"
        Me.btnColorFondo1.Size = New System.Drawing.Size(29, 25)
        Me.btnColorFondo1.StateDisabled.Back.Image = CType(resources.GetObject("btnColorFondo1.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo1.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo1.StateNormal.Back.Image = CType(resources.GetObject("btnColorFondo1.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo1.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo1.StatePressed.Back.Image = CType(resources.GetObject("btnColorFondo1.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo1.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo1.StateTracking.Back.Image = CType(resources.GetObject("btnColorFondo1.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnColorFondo1.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnColorFondo1.TabIndex = 95
        Me.btnColorFondo1.Tag = "Letra"
        Me.btnColorFondo1.Text = "Button"
        Me.btnColorFondo1.Values.ExtraText = ""
        Me.btnColorFondo1.Values.Image = Nothing
        Me.btnColorFondo1.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnColorFondo1.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnColorFondo1.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnColorFondo1.Values.Text = "Button"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(47, 155)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(100, 13)
        Me.LabelEx2.TabIndex = 93
        Me.LabelEx2.Text = "Color de Fondo 2"
        '
        'cmbCondiciones
        '
        Me.cmbCondiciones.BackColor = System.Drawing.Color.White
        Me.cmbCondiciones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbCondiciones.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbCondiciones.CbBuscarPosicion = 0
        Me.cmbCondiciones.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos
        Me.cmbCondiciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCondiciones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbCondiciones.ForeColor = System.Drawing.Color.Black
        Me.cmbCondiciones.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbCondiciones.FormattingEnabled = True
        Me.cmbCondiciones.Location = New System.Drawing.Point(9, 49)
        Me.cmbCondiciones.Name = "cmbCondiciones"
        Me.cmbCondiciones.Size = New System.Drawing.Size(138, 21)
        Me.cmbCondiciones.TabIndex = 27
        Me.cmbCondiciones.Tag = "11"
        '
        'cmbColumnas
        '
        Me.cmbColumnas.BackColor = System.Drawing.Color.White
        Me.cmbColumnas.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbColumnas.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbColumnas.CbBuscarPosicion = 0
        Me.cmbColumnas.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos
        Me.cmbColumnas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbColumnas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbColumnas.ForeColor = System.Drawing.Color.Black
        Me.cmbColumnas.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbColumnas.FormattingEnabled = True
        Me.cmbColumnas.Location = New System.Drawing.Point(9, 23)
        Me.cmbColumnas.Name = "cmbColumnas"
        Me.cmbColumnas.Size = New System.Drawing.Size(256, 21)
        Me.cmbColumnas.TabIndex = 27
        Me.cmbColumnas.Tag = "11"
        '
        'lblEntre
        '
        Me.lblEntre.AutoSize = True
        Me.lblEntre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEntre.Location = New System.Drawing.Point(147, 73)
        Me.lblEntre.Name = "lblEntre"
        Me.lblEntre.Size = New System.Drawing.Size(14, 13)
        Me.lblEntre.TabIndex = 15
        Me.lblEntre.Text = "y"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(6, 7)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(112, 13)
        Me.LabelEx1.TabIndex = 15
        Me.LabelEx1.Text = "Selecione columna"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.AutoSize = True
        Me.btnAceptar.DirtyPaletteCounter = 3
        Me.btnAceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAceptar.Location = New System.Drawing.Point(366, 184)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(54, 21)
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.TabIndex = 12
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.Values.ExtraText = ""
        Me.btnAceptar.Values.Image = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnAceptar.Values.Text = "Aceptar"
        Me.btnAceptar.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.AutoSize = True
        Me.btnCancelar.DirtyPaletteCounter = 3
        Me.btnCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelar.Location = New System.Drawing.Point(423, 184)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(60, 21)
        Me.btnCancelar.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.TabIndex = 13
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.Values.ExtraText = ""
        Me.btnCancelar.Values.Image = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCancelar.Values.Text = "Cancelar"
        Me.btnCancelar.Visible = False
        '
        'txtTamañoFuente
        '
        Me.txtTamañoFuente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTamañoFuente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTamañoFuente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTamañoFuente.CbBuscarEntidad = Nothing
        Me.txtTamañoFuente.CbBuscarPosicion = 0
        Me.txtTamañoFuente.CbDecimals = CType(2, Byte)
        Me.txtTamañoFuente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTamañoFuente.CbEsRequerido = False
        Me.txtTamañoFuente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTamañoFuente.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtTamañoFuente.CbUserValues = Nothing
        Me.txtTamañoFuente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTamañoFuente.ForeColor = System.Drawing.Color.Red
        Me.txtTamañoFuente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTamañoFuente.Location = New System.Drawing.Point(286, 181)
        Me.txtTamañoFuente.Name = "txtTamañoFuente"
        Me.txtTamañoFuente.ReadOnly = True
        Me.txtTamañoFuente.Size = New System.Drawing.Size(83, 20)
        Me.txtTamañoFuente.TabIndex = 1
        '
        'txtVal2
        '
        Me.txtVal2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtVal2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtVal2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVal2.CbBuscarEntidad = Nothing
        Me.txtVal2.CbBuscarPosicion = 0
        Me.txtVal2.CbDecimals = CType(2, Byte)
        Me.txtVal2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtVal2.CbEsRequerido = False
        Me.txtVal2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtVal2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtVal2.CbUserValues = Nothing
        Me.txtVal2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtVal2.ForeColor = System.Drawing.Color.Red
        Me.txtVal2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtVal2.Location = New System.Drawing.Point(150, 89)
        Me.txtVal2.Name = "txtVal2"
        Me.txtVal2.ReadOnly = True
        Me.txtVal2.Size = New System.Drawing.Size(326, 20)
        Me.txtVal2.TabIndex = 1
        '
        'txtVal1
        '
        Me.txtVal1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtVal1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtVal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVal1.CbBuscarEntidad = Nothing
        Me.txtVal1.CbBuscarPosicion = 0
        Me.txtVal1.CbDecimals = CType(2, Byte)
        Me.txtVal1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtVal1.CbEsRequerido = False
        Me.txtVal1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtVal1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Me.txtVal1.CbUserValues = Nothing
        Me.txtVal1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtVal1.ForeColor = System.Drawing.Color.Red
        Me.txtVal1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtVal1.Location = New System.Drawing.Point(150, 50)
        Me.txtVal1.Name = "txtVal1"
        Me.txtVal1.ReadOnly = True
        Me.txtVal1.Size = New System.Drawing.Size(326, 20)
        Me.txtVal1.TabIndex = 1
        '
        'frmEstilosGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 516)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.TBtnCargarDiseño, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnColorFondo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnColorFondo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents TBtnCargarDiseño As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtColorFondo1 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents btnColorFondo2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtColorFondo2 As CLPTextBox.TextBoxEx
    Friend WithEvents btnColorFondo1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents cmbCondiciones As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbColumnas As CLPComboBox.ComboBoxEx
    Friend WithEvents lblEntre As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Protected WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtTamañoFuente As CLPTextBox.TextBoxEx
    Friend WithEvents txtVal2 As CLPTextBox.TextBoxEx
    Friend WithEvents txtVal1 As CLPTextBox.TextBoxEx
End Class
