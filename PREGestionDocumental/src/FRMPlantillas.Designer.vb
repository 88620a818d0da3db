<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMPlantillas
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMPlantillas))
      Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
      Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
      Me.TBtnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TbtnGuardarServidor = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TbtnCrearDocumento = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
      Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
      Me.TDBGPlantillas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
      Me.TDBGGrupos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
      Me.JTab = New Janus.Windows.UI.Tab.UITab
      Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
      Me.Label3 = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.Label1 = New System.Windows.Forms.Label
      Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.consulta_1 = New CLPTextBox.TextBoxEx
      Me.consulta_0 = New CLPTextBox.TextBoxEx
      Me.BtnBuscarConsulta_Consulta = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.txtReferencia = New CLPTextBox.TextBoxEx
      Me.txtNombrePlantilla = New CLPTextBox.TextBoxEx
      Me.SplitContainer1.Panel1.SuspendLayout()
      Me.SplitContainer1.Panel2.SuspendLayout()
      Me.SplitContainer1.SuspendLayout()
      CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.KryptonPanel1.SuspendLayout()
      CType(Me.TBtnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TbtnGuardarServidor, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TbtnCrearDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SplitContainer2.Panel1.SuspendLayout()
      Me.SplitContainer2.Panel2.SuspendLayout()
      Me.SplitContainer2.SuspendLayout()
      Me.SplitContainer3.Panel1.SuspendLayout()
      Me.SplitContainer3.Panel2.SuspendLayout()
      Me.SplitContainer3.SuspendLayout()
      CType(Me.TDBGPlantillas, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TDBGGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.JTab.SuspendLayout()
      Me.UiTabPage1.SuspendLayout()
      CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BtnBuscarConsulta_Consulta, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'SplitContainer1
      '
      Me.SplitContainer1.BackColor = System.Drawing.Color.AliceBlue
      Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.SplitContainer1.IsSplitterFixed = True
      Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
      Me.SplitContainer1.Name = "SplitContainer1"
      Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
      '
      'SplitContainer1.Panel1
      '
      Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
      Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanel1)
      '
      'SplitContainer1.Panel2
      '
      Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
      Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
      Me.SplitContainer1.Size = New System.Drawing.Size(951, 663)
      Me.SplitContainer1.SplitterDistance = 25
      Me.SplitContainer1.TabIndex = 0
      '
      'KryptonPanel1
      '
      Me.KryptonPanel1.Controls.Add(Me.TBtnCancelar)
      Me.KryptonPanel1.Controls.Add(Me.TbtnGuardarServidor)
      Me.KryptonPanel1.Controls.Add(Me.TbtnCrearDocumento)
      Me.KryptonPanel1.Controls.Add(Me.TBtnEliminar)
      Me.KryptonPanel1.Controls.Add(Me.TBtnEditar)
      Me.KryptonPanel1.Controls.Add(Me.TBtnNuevo)
      Me.KryptonPanel1.Controls.Add(Me.TBtnCerrar)
      Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
      Me.KryptonPanel1.Name = "KryptonPanel1"
      Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonStrip
      Me.KryptonPanel1.Size = New System.Drawing.Size(951, 25)
      Me.KryptonPanel1.StateNormal.Color1 = System.Drawing.Color.Orange
      Me.KryptonPanel1.StateNormal.Color2 = System.Drawing.Color.White
      Me.KryptonPanel1.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.LinearVerticalMiddle
      Me.KryptonPanel1.TabIndex = 0
      '
      'TBtnCancelar
      '
      Me.TBtnCancelar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TBtnCancelar.Enabled = False
      Me.TBtnCancelar.Location = New System.Drawing.Point(432, 1)
      Me.TBtnCancelar.Margin = New System.Windows.Forms.Padding(1)
      Me.TBtnCancelar.Name = "TBtnCancelar"
      Me.TBtnCancelar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
      Me.TBtnCancelar.Size = New System.Drawing.Size(72, 21)
      Me.TBtnCancelar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TBtnCancelar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TBtnCancelar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCancelar.StateCommon.Back.Image"), System.Drawing.Image)
      Me.TBtnCancelar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TBtnCancelar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TBtnCancelar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TBtnCancelar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TBtnCancelar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TBtnCancelar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TBtnCancelar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCancelar.StateNormal.Back.Image"), System.Drawing.Image)
      Me.TBtnCancelar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TBtnCancelar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TBtnCancelar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
      Me.TBtnCancelar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TBtnCancelar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TBtnCancelar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
      Me.TBtnCancelar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TBtnCancelar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TBtnCancelar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCancelar.StatePressed.Back.Image"), System.Drawing.Image)
      Me.TBtnCancelar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TBtnCancelar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TBtnCancelar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
      Me.TBtnCancelar.TabIndex = 20
      Me.TBtnCancelar.Values.Text = "Cancelar"
      '
      'TbtnGuardarServidor
      '
      Me.TbtnGuardarServidor.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TbtnGuardarServidor.Enabled = False
      Me.TbtnGuardarServidor.Location = New System.Drawing.Point(304, 1)
      Me.TbtnGuardarServidor.Margin = New System.Windows.Forms.Padding(1)
      Me.TbtnGuardarServidor.Name = "TbtnGuardarServidor"
      Me.TbtnGuardarServidor.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
      Me.TbtnGuardarServidor.Size = New System.Drawing.Size(124, 21)
      Me.TbtnGuardarServidor.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnGuardarServidor.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnGuardarServidor.StateCommon.Back.Image = CType(resources.GetObject("TbtnGuardarServidor.StateCommon.Back.Image"), System.Drawing.Image)
      Me.TbtnGuardarServidor.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnGuardarServidor.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnGuardarServidor.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TbtnGuardarServidor.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TbtnGuardarServidor.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnGuardarServidor.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnGuardarServidor.StateNormal.Back.Image = CType(resources.GetObject("TbtnGuardarServidor.StateNormal.Back.Image"), System.Drawing.Image)
      Me.TbtnGuardarServidor.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnGuardarServidor.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnGuardarServidor.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
      Me.TbtnGuardarServidor.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TbtnGuardarServidor.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TbtnGuardarServidor.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnGuardarServidor.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnGuardarServidor.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnGuardarServidor.StatePressed.Back.Image = CType(resources.GetObject("TbtnGuardarServidor.StatePressed.Back.Image"), System.Drawing.Image)
      Me.TbtnGuardarServidor.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnGuardarServidor.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnGuardarServidor.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
      Me.TbtnGuardarServidor.TabIndex = 19
      Me.TbtnGuardarServidor.Values.Text = "Guardar en servidor"
      '
      'TbtnCrearDocumento
      '
      Me.TbtnCrearDocumento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TbtnCrearDocumento.Location = New System.Drawing.Point(192, 1)
      Me.TbtnCrearDocumento.Margin = New System.Windows.Forms.Padding(1)
      Me.TbtnCrearDocumento.Name = "TbtnCrearDocumento"
      Me.TbtnCrearDocumento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
      Me.TbtnCrearDocumento.Size = New System.Drawing.Size(110, 21)
      Me.TbtnCrearDocumento.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnCrearDocumento.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnCrearDocumento.StateCommon.Back.Image = CType(resources.GetObject("TbtnCrearDocumento.StateCommon.Back.Image"), System.Drawing.Image)
      Me.TbtnCrearDocumento.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnCrearDocumento.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnCrearDocumento.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TbtnCrearDocumento.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TbtnCrearDocumento.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnCrearDocumento.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnCrearDocumento.StateNormal.Back.Image = CType(resources.GetObject("TbtnCrearDocumento.StateNormal.Back.Image"), System.Drawing.Image)
      Me.TbtnCrearDocumento.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnCrearDocumento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnCrearDocumento.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
      Me.TbtnCrearDocumento.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
      Me.TbtnCrearDocumento.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
      Me.TbtnCrearDocumento.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
      Me.TbtnCrearDocumento.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
      Me.TbtnCrearDocumento.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
      Me.TbtnCrearDocumento.StatePressed.Back.Image = CType(resources.GetObject("TbtnCrearDocumento.StatePressed.Back.Image"), System.Drawing.Image)
      Me.TbtnCrearDocumento.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
      Me.TbtnCrearDocumento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
      Me.TbtnCrearDocumento.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
      Me.TbtnCrearDocumento.TabIndex = 18
      Me.TbtnCrearDocumento.Values.Text = "Crear documento"
      '
      'TBtnEliminar
      '
      Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TBtnEliminar.Location = New System.Drawing.Point(130, 1)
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
      Me.TBtnEliminar.TabIndex = 17
      Me.TBtnEliminar.Values.Text = "Eliminar"
      '
      'TBtnEditar
      '
      Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TBtnEditar.Location = New System.Drawing.Point(64, 1)
      Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
      Me.TBtnEditar.Name = "TBtnEditar"
      Me.TBtnEditar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
      Me.TBtnEditar.Size = New System.Drawing.Size(69, 21)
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
      Me.TBtnEditar.TabIndex = 16
      Me.TBtnEditar.Values.Text = "Modificar"
      '
      'TBtnNuevo
      '
      Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TBtnNuevo.Location = New System.Drawing.Point(6, 1)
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
      Me.TBtnNuevo.TabIndex = 15
      Me.TBtnNuevo.Values.Text = "Nuevo"
      '
      'TBtnCerrar
      '
      Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
      Me.TBtnCerrar.Location = New System.Drawing.Point(752, 3)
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
      Me.TBtnCerrar.TabIndex = 14
      Me.TBtnCerrar.Values.Text = "Cerrar"
      Me.TBtnCerrar.Visible = False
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
      Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
      '
      'SplitContainer2.Panel2
      '
      Me.SplitContainer2.Panel2.Controls.Add(Me.JTab)
      Me.SplitContainer2.Size = New System.Drawing.Size(951, 634)
      Me.SplitContainer2.SplitterDistance = 418
      Me.SplitContainer2.TabIndex = 0
      '
      'SplitContainer3
      '
      Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
      Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
      Me.SplitContainer3.Name = "SplitContainer3"
      '
      'SplitContainer3.Panel1
      '
      Me.SplitContainer3.Panel1.Controls.Add(Me.TDBGPlantillas)
      '
      'SplitContainer3.Panel2
      '
      Me.SplitContainer3.Panel2.Controls.Add(Me.TDBGGrupos)
      Me.SplitContainer3.Size = New System.Drawing.Size(951, 418)
      Me.SplitContainer3.SplitterDistance = 515
      Me.SplitContainer3.TabIndex = 0
      '
      'TDBGPlantillas
      '
      Me.TDBGPlantillas.AllowArrows = False
      Me.TDBGPlantillas.AllowColSelect = False
      Me.TDBGPlantillas.AllowUpdate = False
      Me.TDBGPlantillas.AllowUpdateOnBlur = False
      Me.TDBGPlantillas.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
      Me.TDBGPlantillas.CaptionHeight = 17
      Me.TDBGPlantillas.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
      Me.TDBGPlantillas.CellTipsDelay = 5
      Me.TDBGPlantillas.ColumnFooters = True
      Me.TDBGPlantillas.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TDBGPlantillas.ExtendRightColumn = True
      Me.TDBGPlantillas.FetchRowStyles = True
      Me.TDBGPlantillas.FilterBar = True
      Me.TDBGPlantillas.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
      Me.TDBGPlantillas.Images.Add(CType(resources.GetObject("TDBGPlantillas.Images"), System.Drawing.Image))
      Me.TDBGPlantillas.LinesPerRow = 1
      Me.TDBGPlantillas.Location = New System.Drawing.Point(0, 0)
      Me.TDBGPlantillas.MaintainRowCurrency = True
      Me.TDBGPlantillas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
      Me.TDBGPlantillas.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
      Me.TDBGPlantillas.Name = "TDBGPlantillas"
      Me.TDBGPlantillas.PictureHeaderRow = CType(resources.GetObject("TDBGPlantillas.PictureHeaderRow"), System.Drawing.Image)
      Me.TDBGPlantillas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
      Me.TDBGPlantillas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
      Me.TDBGPlantillas.PreviewInfo.ZoomFactor = 75
      Me.TDBGPlantillas.PrintInfo.PageSettings = CType(resources.GetObject("TDBGPlantillas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
      Me.TDBGPlantillas.RowHeight = 15
      Me.TDBGPlantillas.Size = New System.Drawing.Size(515, 418)
      Me.TDBGPlantillas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
      Me.TDBGPlantillas.TabIndex = 116
      Me.TDBGPlantillas.Text = "C1TrueDBGrid1"
      Me.TDBGPlantillas.PropBag = resources.GetString("TDBGPlantillas.PropBag")
      '
      'TDBGGrupos
      '
      Me.TDBGGrupos.AllowArrows = False
      Me.TDBGGrupos.AllowColSelect = False
      Me.TDBGGrupos.AllowUpdate = False
      Me.TDBGGrupos.AllowUpdateOnBlur = False
      Me.TDBGGrupos.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
      Me.TDBGGrupos.CaptionHeight = 17
      Me.TDBGGrupos.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
      Me.TDBGGrupos.CellTipsDelay = 5
      Me.TDBGGrupos.ColumnFooters = True
      Me.TDBGGrupos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TDBGGrupos.ExtendRightColumn = True
      Me.TDBGGrupos.FetchRowStyles = True
      Me.TDBGGrupos.FilterBar = True
      Me.TDBGGrupos.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
      Me.TDBGGrupos.Images.Add(CType(resources.GetObject("TDBGGrupos.Images"), System.Drawing.Image))
      Me.TDBGGrupos.LinesPerRow = 1
      Me.TDBGGrupos.Location = New System.Drawing.Point(0, 0)
      Me.TDBGGrupos.MaintainRowCurrency = True
      Me.TDBGGrupos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
      Me.TDBGGrupos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
      Me.TDBGGrupos.Name = "TDBGGrupos"
      Me.TDBGGrupos.PictureHeaderRow = CType(resources.GetObject("TDBGGrupos.PictureHeaderRow"), System.Drawing.Image)
      Me.TDBGGrupos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
      Me.TDBGGrupos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
      Me.TDBGGrupos.PreviewInfo.ZoomFactor = 75
      Me.TDBGGrupos.PrintInfo.PageSettings = CType(resources.GetObject("TDBGGrupos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
      Me.TDBGGrupos.RowHeight = 15
      Me.TDBGGrupos.Size = New System.Drawing.Size(432, 418)
      Me.TDBGGrupos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
      Me.TDBGGrupos.TabIndex = 118
      Me.TDBGGrupos.Text = "C1TrueDBGrid1"
      Me.TDBGGrupos.PropBag = resources.GetString("TDBGGrupos.PropBag")
      '
      'JTab
      '
      Me.JTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
      Me.JTab.Controls.Add(Me.UiTabPage1)
      Me.JTab.Dock = System.Windows.Forms.DockStyle.Fill
      Me.JTab.Location = New System.Drawing.Point(0, 0)
      Me.JTab.Name = "JTab"
      Me.JTab.Size = New System.Drawing.Size(951, 212)
      Me.JTab.TabIndex = 6
      Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1})
      Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
      Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
      Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
      Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
      Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
      Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
      Me.JTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
      '
      'UiTabPage1
      '
      Me.UiTabPage1.Controls.Add(Me.Label3)
      Me.UiTabPage1.Controls.Add(Me.Label2)
      Me.UiTabPage1.Controls.Add(Me.Label1)
      Me.UiTabPage1.Controls.Add(Me.btnAceptar)
      Me.UiTabPage1.Controls.Add(Me.btnCancelar)
      Me.UiTabPage1.Controls.Add(Me.consulta_1)
      Me.UiTabPage1.Controls.Add(Me.consulta_0)
      Me.UiTabPage1.Controls.Add(Me.BtnBuscarConsulta_Consulta)
      Me.UiTabPage1.Controls.Add(Me.txtReferencia)
      Me.UiTabPage1.Controls.Add(Me.txtNombrePlantilla)
      Me.UiTabPage1.Key = "consulta"
      Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
      Me.UiTabPage1.Name = "UiTabPage1"
      Me.UiTabPage1.Size = New System.Drawing.Size(949, 189)
      Me.UiTabPage1.TabIndex = 6
      Me.UiTabPage1.Tag = "consulta"
      Me.UiTabPage1.Text = "Plantillas"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.BackColor = System.Drawing.Color.Transparent
      Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.Location = New System.Drawing.Point(40, 65)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(56, 13)
      Me.Label3.TabIndex = 123
      Me.Label3.Text = "Consulta"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.Color.Transparent
      Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.Location = New System.Drawing.Point(142, 21)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(99, 13)
      Me.Label2.TabIndex = 123
      Me.Label2.Text = "Nombre Plantilla"
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Transparent
      Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.Location = New System.Drawing.Point(9, 21)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(68, 13)
      Me.Label1.TabIndex = 123
      Me.Label1.Text = "Referencia"
      '
      'btnAceptar
      '
      Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.btnAceptar.AutoSize = True
      Me.btnAceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.btnAceptar.Location = New System.Drawing.Point(475, 119)
      Me.btnAceptar.Name = "btnAceptar"
      Me.btnAceptar.Size = New System.Drawing.Size(54, 21)
      Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnAceptar.TabIndex = 3
      Me.btnAceptar.Values.Text = "Aceptar"
      '
      'btnCancelar
      '
      Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.btnCancelar.AutoSize = True
      Me.btnCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.btnCancelar.Location = New System.Drawing.Point(532, 119)
      Me.btnCancelar.Name = "btnCancelar"
      Me.btnCancelar.Size = New System.Drawing.Size(60, 21)
      Me.btnCancelar.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnCancelar.TabIndex = 4
      Me.btnCancelar.Values.Text = "Cancelar"
      '
      'consulta_1
      '
      Me.consulta_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.consulta_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.consulta_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.consulta_1.CbBuscarEntidad = "consulta"
      Me.consulta_1.CbBuscarPosicion = 2
      Me.consulta_1.CbDecimals = CType(2, Byte)
      Me.consulta_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
      Me.consulta_1.CbEsRequerido = False
      Me.consulta_1.CbFormat = CLPTextBox.tbFormats.NormalText
      Me.consulta_1.CbTipoTexto = CLPTextBox.TipTexto.NormalText
      Me.consulta_1.CbUserValues = Nothing
      Me.consulta_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      Me.consulta_1.ForeColor = System.Drawing.Color.Red
      Me.consulta_1.ForeColorDisabled = System.Drawing.Color.Red
      Me.consulta_1.Location = New System.Drawing.Point(43, 81)
      Me.consulta_1.Name = "consulta_1"
      Me.consulta_1.ReadOnly = True
      Me.consulta_1.Size = New System.Drawing.Size(549, 20)
      Me.consulta_1.TabIndex = 118
      Me.consulta_1.TabStop = False
      Me.consulta_1.Tag = "1"
      '
      'consulta_0
      '
      Me.consulta_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.consulta_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.consulta_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.consulta_0.CbBuscarEntidad = "consulta"
      Me.consulta_0.CbBuscarPosicion = 0
      Me.consulta_0.CbDecimals = CType(2, Byte)
      Me.consulta_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
      Me.consulta_0.CbEsRequerido = False
      Me.consulta_0.CbFormat = CLPTextBox.tbFormats.NormalText
      Me.consulta_0.CbTipoTexto = CLPTextBox.TipTexto.NormalText
      Me.consulta_0.CbUserValues = Nothing
      Me.consulta_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      Me.consulta_0.ForeColor = System.Drawing.Color.Red
      Me.consulta_0.ForeColorDisabled = System.Drawing.Color.Red
      Me.consulta_0.Location = New System.Drawing.Point(65, 81)
      Me.consulta_0.Name = "consulta_0"
      Me.consulta_0.ReadOnly = True
      Me.consulta_0.Size = New System.Drawing.Size(30, 20)
      Me.consulta_0.TabIndex = 120
      Me.consulta_0.Tag = "0"
      '
      'BtnBuscarConsulta_Consulta
      '
      Me.BtnBuscarConsulta_Consulta.Location = New System.Drawing.Point(8, 76)
      Me.BtnBuscarConsulta_Consulta.Name = "BtnBuscarConsulta_Consulta"
      Me.BtnBuscarConsulta_Consulta.Size = New System.Drawing.Size(29, 25)
      Me.BtnBuscarConsulta_Consulta.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarConsulta_Consulta.StateDisabled.Back.Image"), System.Drawing.Image)
      Me.BtnBuscarConsulta_Consulta.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
      Me.BtnBuscarConsulta_Consulta.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarConsulta_Consulta.StateNormal.Back.Image"), System.Drawing.Image)
      Me.BtnBuscarConsulta_Consulta.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
      Me.BtnBuscarConsulta_Consulta.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarConsulta_Consulta.StatePressed.Back.Image"), System.Drawing.Image)
      Me.BtnBuscarConsulta_Consulta.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
      Me.BtnBuscarConsulta_Consulta.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarConsulta_Consulta.StateTracking.Back.Image"), System.Drawing.Image)
      Me.BtnBuscarConsulta_Consulta.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
      Me.BtnBuscarConsulta_Consulta.TabIndex = 2
      Me.BtnBuscarConsulta_Consulta.Tag = "consulta"
      Me.BtnBuscarConsulta_Consulta.Values.Text = ""
      '
      'txtReferencia
      '
      Me.txtReferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.txtReferencia.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.txtReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txtReferencia.CbBuscarEntidad = Nothing
      Me.txtReferencia.CbBuscarPosicion = 0
      Me.txtReferencia.CbDecimals = CType(2, Byte)
      Me.txtReferencia.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
      Me.txtReferencia.CbEsRequerido = False
      Me.txtReferencia.CbFormat = CLPTextBox.tbFormats.NormalText
      Me.txtReferencia.CbTipoTexto = CLPTextBox.TipTexto.NormalText
      Me.txtReferencia.CbUserValues = Nothing
      Me.txtReferencia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      Me.txtReferencia.ForeColor = System.Drawing.Color.Red
      Me.txtReferencia.ForeColorDisabled = System.Drawing.Color.Red
      Me.txtReferencia.Location = New System.Drawing.Point(8, 39)
      Me.txtReferencia.Name = "txtReferencia"
      Me.txtReferencia.ReadOnly = True
      Me.txtReferencia.Size = New System.Drawing.Size(131, 20)
      Me.txtReferencia.TabIndex = 0
      '
      'txtNombrePlantilla
      '
      Me.txtNombrePlantilla.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.txtNombrePlantilla.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
      Me.txtNombrePlantilla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txtNombrePlantilla.CbBuscarEntidad = Nothing
      Me.txtNombrePlantilla.CbBuscarPosicion = 0
      Me.txtNombrePlantilla.CbDecimals = CType(2, Byte)
      Me.txtNombrePlantilla.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
      Me.txtNombrePlantilla.CbEsRequerido = False
      Me.txtNombrePlantilla.CbFormat = CLPTextBox.tbFormats.NormalText
      Me.txtNombrePlantilla.CbTipoTexto = CLPTextBox.TipTexto.NormalText
      Me.txtNombrePlantilla.CbUserValues = Nothing
      Me.txtNombrePlantilla.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
      Me.txtNombrePlantilla.ForeColor = System.Drawing.Color.Red
      Me.txtNombrePlantilla.ForeColorDisabled = System.Drawing.Color.Red
      Me.txtNombrePlantilla.Location = New System.Drawing.Point(145, 39)
      Me.txtNombrePlantilla.Name = "txtNombrePlantilla"
      Me.txtNombrePlantilla.ReadOnly = True
      Me.txtNombrePlantilla.Size = New System.Drawing.Size(447, 20)
      Me.txtNombrePlantilla.TabIndex = 1
      '
      'FRMPlantillas
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(951, 663)
      Me.ControlBox = False
      Me.Controls.Add(Me.SplitContainer1)
      Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.KeyPreview = True
      Me.Name = "FRMPlantillas"
      Me.ShowInTaskbar = False
      Me.SplitContainer1.Panel1.ResumeLayout(False)
      Me.SplitContainer1.Panel2.ResumeLayout(False)
      Me.SplitContainer1.ResumeLayout(False)
      CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.KryptonPanel1.ResumeLayout(False)
      CType(Me.TBtnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TbtnGuardarServidor, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TbtnCrearDocumento, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SplitContainer2.Panel1.ResumeLayout(False)
      Me.SplitContainer2.Panel2.ResumeLayout(False)
      Me.SplitContainer2.ResumeLayout(False)
      Me.SplitContainer3.Panel1.ResumeLayout(False)
      Me.SplitContainer3.Panel2.ResumeLayout(False)
      Me.SplitContainer3.ResumeLayout(False)
      CType(Me.TDBGPlantillas, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TDBGGrupos, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
      Me.JTab.ResumeLayout(False)
      Me.UiTabPage1.ResumeLayout(False)
      Me.UiTabPage1.PerformLayout()
      CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BtnBuscarConsulta_Consulta, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TDBGPlantillas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents TDBGGrupos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
  Protected WithEvents JTab As Janus.Windows.UI.Tab.UITab
  Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
  Protected WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Friend WithEvents consulta_1 As CLPTextBox.TextBoxEx
  Friend WithEvents consulta_0 As CLPTextBox.TextBoxEx
  Friend WithEvents BtnBuscarConsulta_Consulta As ComponentFactory.Krypton.Toolkit.KryptonButton
  Friend WithEvents txtReferencia As CLPTextBox.TextBoxEx
  Friend WithEvents txtNombrePlantilla As CLPTextBox.TextBoxEx
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
  Protected WithEvents TbtnGuardarServidor As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents TbtnCrearDocumento As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
  Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Protected WithEvents TBtnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
