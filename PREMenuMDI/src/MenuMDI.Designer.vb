<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMDI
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuMDI))
        Me.krHorizontal = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.krBotonesMDI = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.PCerrar = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.PNuevo = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.PModificar = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.PEliminar = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.PMisDoc = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.PCambiarUsuario = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.S = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.NavBar = New DevExpress.XtraNavBar.NavBarControl
        Me.CMVentana = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.krHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krHorizontal.SuspendLayout()
        CType(Me.krBotonesMDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krBotonesMDI.SuspendLayout()
        CType(Me.PCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PModificar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PMisDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCambiarUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'krHorizontal
        '
        Me.krHorizontal.Bar.BarFirstItemInset = 2
        Me.krHorizontal.Bar.BarMinimumHeight = 20
        Me.krHorizontal.Bar.ItemMinimumSize = New System.Drawing.Size(20, 30)
        Me.krHorizontal.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.Context
        Me.krHorizontal.Button.CloseButton.UniqueName = "09AC80F217444DF409AC80F217444DF4"
        Me.krHorizontal.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.krHorizontal.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.krHorizontal.Button.ContextButton.UniqueName = "DD1FB6F1A9DD4E07DD1FB6F1A9DD4E07"
        Me.krHorizontal.Button.NextButton.UniqueName = "66C3BC57A93B4B5E66C3BC57A93B4B5E"
        Me.krHorizontal.Button.PreviousButton.UniqueName = "C6ECAA829FBF437FC6ECAA829FBF437F"
        Me.krHorizontal.Dock = System.Windows.Forms.DockStyle.Top
        Me.krHorizontal.Location = New System.Drawing.Point(0, 0)
        Me.krHorizontal.Name = "krHorizontal"
        Me.krHorizontal.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarTabOnly
        Me.krHorizontal.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.krHorizontal.Size = New System.Drawing.Size(874, 36)
        Me.krHorizontal.StateNormal.Panel.Color1 = System.Drawing.Color.CornflowerBlue
        Me.krHorizontal.StateNormal.Panel.Color2 = System.Drawing.Color.WhiteSmoke
        Me.krHorizontal.StateNormal.Panel.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.krHorizontal.TabIndex = 12
        Me.krHorizontal.Text = "KryptonNavigator1"
        '
        'krBotonesMDI
        '
        Me.krBotonesMDI.Bar.BarFirstItemInset = 2
        Me.krBotonesMDI.Bar.BarMinimumHeight = 20
        Me.krBotonesMDI.Bar.ItemMinimumSize = New System.Drawing.Size(20, 30)
        Me.krBotonesMDI.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.krBotonesMDI.Button.CloseButton.UniqueName = "09AC80F217444DF409AC80F217444DF4"
        Me.krBotonesMDI.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.krBotonesMDI.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.krBotonesMDI.Button.ContextButton.UniqueName = "DD1FB6F1A9DD4E07DD1FB6F1A9DD4E07"
        Me.krBotonesMDI.Button.NextButton.UniqueName = "66C3BC57A93B4B5E66C3BC57A93B4B5E"
        Me.krBotonesMDI.Button.PreviousButton.UniqueName = "C6ECAA829FBF437FC6ECAA829FBF437F"
        Me.krBotonesMDI.Dock = System.Windows.Forms.DockStyle.Top
        Me.krBotonesMDI.Group.GroupBackStyle = CType(30, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.krBotonesMDI.Group.GroupBorderStyle = CType(28, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.krBotonesMDI.Location = New System.Drawing.Point(0, 36)
        Me.krBotonesMDI.Name = "krBotonesMDI"
        Me.krBotonesMDI.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupInside
        Me.krBotonesMDI.PageBackStyle = CType(23, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.krBotonesMDI.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.PCerrar, Me.PNuevo, Me.PModificar, Me.PEliminar, Me.PMisDoc, Me.PCambiarUsuario, Me.S})
        Me.krBotonesMDI.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.krBotonesMDI.Panel.PanelBackStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.krBotonesMDI.SelectedIndex = 4
        Me.krBotonesMDI.Size = New System.Drawing.Size(874, 28)
        Me.krBotonesMDI.StateNormal.Panel.Color1 = System.Drawing.Color.WhiteSmoke
        Me.krBotonesMDI.StateNormal.Panel.Color2 = System.Drawing.Color.WhiteSmoke
        Me.krBotonesMDI.StateNormal.Panel.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.krBotonesMDI.StatePressed.Tab.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.krBotonesMDI.StatePressed.Tab.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.krBotonesMDI.StatePressed.Tab.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.krBotonesMDI.StatePressed.Tab.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.krBotonesMDI.StatePressed.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.krBotonesMDI.StatePressed.Tab.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.krBotonesMDI.StatePressed.Tab.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.krBotonesMDI.StateSelected.CheckButton.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Back.ColorStyle = CType(27, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.krBotonesMDI.StateSelected.CheckButton.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.krBotonesMDI.StateSelected.Tab.Border.ColorAngle = 0.0!
        Me.krBotonesMDI.StateSelected.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.krBotonesMDI.StateSelected.Tab.Border.Width = 0
        Me.krBotonesMDI.TabIndex = 16
        Me.krBotonesMDI.Text = "KryptonNavigator1"
        '
        'PCerrar
        '
        Me.PCerrar.ImageSmall = CType(resources.GetObject("PCerrar.ImageSmall"), System.Drawing.Image)
        Me.PCerrar.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PCerrar.Name = "PCerrar"
        Me.PCerrar.Size = New System.Drawing.Size(100, 100)
        Me.PCerrar.Text = "Cerrar"
        Me.PCerrar.UniqueName = "287F07A9D55F4EBE287F07A9D55F4EBE"
        '
        'PNuevo
        '
        Me.PNuevo.ImageSmall = CType(resources.GetObject("PNuevo.ImageSmall"), System.Drawing.Image)
        Me.PNuevo.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PNuevo.Name = "PNuevo"
        Me.PNuevo.Size = New System.Drawing.Size(606, 50)
        Me.PNuevo.Text = "Nuevo"
        Me.PNuevo.UniqueName = "58F8D220476E414B58F8D220476E414B"
        '
        'PModificar
        '
        Me.PModificar.ImageSmall = CType(resources.GetObject("PModificar.ImageSmall"), System.Drawing.Image)
        Me.PModificar.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PModificar.Name = "PModificar"
        Me.PModificar.Size = New System.Drawing.Size(602, 50)
        Me.PModificar.Text = "Modificar"
        Me.PModificar.UniqueName = "47991DB44D9046A447991DB44D9046A4"
        '
        'PEliminar
        '
        Me.PEliminar.ImageSmall = CType(resources.GetObject("PEliminar.ImageSmall"), System.Drawing.Image)
        Me.PEliminar.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PEliminar.Name = "PEliminar"
        Me.PEliminar.Size = New System.Drawing.Size(602, 50)
        Me.PEliminar.Text = "Eliminar"
        Me.PEliminar.UniqueName = "E6E8EF9F435146A1E6E8EF9F435146A1"
        '
        'PMisDoc
        '
        Me.PMisDoc.ImageSmall = CType(resources.GetObject("PMisDoc.ImageSmall"), System.Drawing.Image)
        Me.PMisDoc.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PMisDoc.Name = "PMisDoc"
        Me.PMisDoc.Size = New System.Drawing.Size(602, 50)
        Me.PMisDoc.Text = "Mis Documentos"
        Me.PMisDoc.UniqueName = "134545CC81AF470E134545CC81AF470E"
        '
        'PCambiarUsuario
        '
        Me.PCambiarUsuario.ImageSmall = CType(resources.GetObject("PCambiarUsuario.ImageSmall"), System.Drawing.Image)
        Me.PCambiarUsuario.MinimumSize = New System.Drawing.Size(50, 50)
        Me.PCambiarUsuario.Name = "PCambiarUsuario"
        Me.PCambiarUsuario.Size = New System.Drawing.Size(100, 100)
        Me.PCambiarUsuario.Text = "Cambiar usuario"
        Me.PCambiarUsuario.UniqueName = "EDC2F7482D2E4FB0EDC2F7482D2E4FB0"
        '
        'S
        '
        Me.S.MinimumSize = New System.Drawing.Size(50, 50)
        Me.S.Name = "S"
        Me.S.OverrideFocus.CheckButton.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.CheckButton.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.CheckButton.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.OverrideFocus.CheckButton.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.OverrideFocus.CheckButton.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.OverrideFocus.CheckButton.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.CheckButton.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.OverrideFocus.CheckButton.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.OverrideFocus.Tab.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.Tab.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.Tab.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.OverrideFocus.Tab.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.Tab.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.Tab.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.OverrideFocus.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.S.OverrideFocus.Tab.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.OverrideFocus.Tab.Content.Image.Effect = CType(2, ComponentFactory.Krypton.Toolkit.PaletteImageEffect)
        Me.S.OverrideFocus.Tab.Content.Image.ImageColorMap = System.Drawing.Color.Transparent
        Me.S.OverrideFocus.Tab.Content.Image.ImageColorTo = System.Drawing.Color.Transparent
        Me.S.Size = New System.Drawing.Size(100, 100)
        Me.S.StateCommon.BorderEdge.Color1 = System.Drawing.Color.Transparent
        Me.S.StateCommon.BorderEdge.Color2 = System.Drawing.Color.Transparent
        Me.S.StateCommon.BorderEdge.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateCommon.BorderEdge.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateCommon.BorderEdge.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateCommon.CheckButton.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StateCommon.CheckButton.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StateCommon.CheckButton.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateCommon.CheckButton.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateCommon.CheckButton.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateCommon.CheckButton.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateCommon.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.StateCommon.CheckButton.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateCommon.Page.Color1 = System.Drawing.Color.Transparent
        Me.S.StateCommon.Page.Color2 = System.Drawing.Color.Transparent
        Me.S.StateNormal.Page.Color1 = System.Drawing.Color.Transparent
        Me.S.StateNormal.Page.Color2 = System.Drawing.Color.Transparent
        Me.S.StateNormal.Page.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.CheckButton.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.CheckButton.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.CheckButton.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.CheckButton.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.CheckButton.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.CheckButton.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.CheckButton.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.CheckButton.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.StatePressed.CheckButton.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.CheckButton.Border.ImageStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.CheckButton.Content.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.CheckButton.Content.DrawFocus = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Separator.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Separator.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Separator.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Separator.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.Separator.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.Separator.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Separator.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Separator.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Separator.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.StatePressed.Separator.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.Tab.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Tab.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Tab.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Tab.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.Tab.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.Tab.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Tab.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StatePressed.Tab.Border.ColorAngle = 0.0!
        Me.S.StatePressed.Tab.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.S.StatePressed.Tab.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StatePressed.Tab.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StatePressed.Tab.Content.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StatePressed.Tab.Content.DrawFocus = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateSelected.CheckButton.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StateSelected.CheckButton.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StateSelected.CheckButton.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateSelected.CheckButton.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateSelected.CheckButton.Back.ImageStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateSelected.CheckButton.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StateSelected.CheckButton.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StateSelected.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.StateSelected.CheckButton.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateSelected.CheckButton.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateSelected.Tab.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StateSelected.Tab.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StateSelected.Tab.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateSelected.Tab.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateSelected.Tab.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StateSelected.Tab.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StateSelected.Tab.Border.ColorAngle = 0.0!
        Me.S.StateSelected.Tab.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateSelected.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.S.StateSelected.Tab.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateSelected.Tab.Border.ImageStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateTracking.CheckButton.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StateTracking.CheckButton.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StateTracking.CheckButton.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateTracking.CheckButton.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateTracking.CheckButton.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateTracking.CheckButton.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StateTracking.CheckButton.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StateTracking.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.S.StateTracking.CheckButton.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.S.StateTracking.CheckButton.Border.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateTracking.Tab.Back.Color1 = System.Drawing.Color.Transparent
        Me.S.StateTracking.Tab.Back.Color2 = System.Drawing.Color.Transparent
        Me.S.StateTracking.Tab.Back.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateTracking.Tab.Back.ImageStyle = CType(10, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.S.StateTracking.Tab.Border.Color1 = System.Drawing.Color.Transparent
        Me.S.StateTracking.Tab.Border.Color2 = System.Drawing.Color.Transparent
        Me.S.StateTracking.Tab.Border.Draw = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.StateTracking.Tab.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.S.StateTracking.Tab.Content.DrawFocus = CType(2, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.S.Text = ""
        Me.S.TextDescription = ""
        Me.S.TextTitle = ""
        Me.S.UniqueName = ""
        '
        'NavBar
        '
        Me.NavBar.ActiveGroup = Nothing
        Me.NavBar.Appearance.Background.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.Background.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.Background.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.Background.Options.UseBackColor = True
        Me.NavBar.Appearance.Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.Button.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.Button.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.Button.Options.UseBackColor = True
        Me.NavBar.Appearance.ButtonDisabled.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ButtonDisabled.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ButtonDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ButtonDisabled.Options.UseBackColor = True
        Me.NavBar.Appearance.ButtonHotTracked.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ButtonHotTracked.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ButtonHotTracked.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ButtonHotTracked.Options.UseBackColor = True
        Me.NavBar.Appearance.ButtonPressed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ButtonPressed.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ButtonPressed.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ButtonPressed.Options.UseBackColor = True
        Me.NavBar.Appearance.GroupBackground.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.GroupBackground.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.GroupBackground.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.GroupBackground.Options.UseBackColor = True
        Me.NavBar.Appearance.GroupHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.GroupHeader.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.GroupHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.GroupHeader.Options.UseBackColor = True
        Me.NavBar.Appearance.GroupHeaderActive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.GroupHeaderActive.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.GroupHeaderActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.GroupHeaderActive.Options.UseBackColor = True
        Me.NavBar.Appearance.GroupHeaderHotTracked.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.GroupHeaderHotTracked.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.GroupHeaderHotTracked.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.GroupHeaderHotTracked.Options.UseBackColor = True
        Me.NavBar.Appearance.GroupHeaderPressed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.GroupHeaderPressed.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.GroupHeaderPressed.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.GroupHeaderPressed.Options.UseBackColor = True
        Me.NavBar.Appearance.Hint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.Hint.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.Hint.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.Hint.Options.UseBackColor = True
        Me.NavBar.Appearance.Item.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.Item.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.Item.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.Item.Options.UseBackColor = True
        Me.NavBar.Appearance.ItemActive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ItemActive.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ItemActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ItemActive.Options.UseBackColor = True
        Me.NavBar.Appearance.ItemDisabled.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ItemDisabled.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ItemDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ItemDisabled.Options.UseBackColor = True
        Me.NavBar.Appearance.ItemHotTracked.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ItemHotTracked.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ItemHotTracked.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ItemHotTracked.Options.UseBackColor = True
        Me.NavBar.Appearance.ItemPressed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.ItemPressed.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.ItemPressed.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.ItemPressed.Options.UseBackColor = True
        Me.NavBar.Appearance.LinkDropTarget.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.LinkDropTarget.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.LinkDropTarget.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.LinkDropTarget.Options.UseBackColor = True
        Me.NavBar.Appearance.NavigationPaneHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NavBar.Appearance.NavigationPaneHeader.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.NavBar.Appearance.NavigationPaneHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.NavBar.Appearance.NavigationPaneHeader.Options.UseBackColor = True
        Me.NavBar.ContentButtonHint = Nothing
        Me.NavBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavBar.Location = New System.Drawing.Point(759, 64)
        Me.NavBar.Name = "NavBar"
        Me.NavBar.OptionsNavPane.ExpandedWidth = 115
        Me.NavBar.Size = New System.Drawing.Size(115, 544)
        Me.NavBar.TabIndex = 21
        Me.NavBar.Text = "NavBarControl1"
        Me.NavBar.View = New DevExpress.XtraNavBar.ViewInfo.StandardSkinNavigationPaneViewInfoRegistrator("Blue")
        '
        'CMVentana
        '
        Me.CMVentana.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMVentana.Name = "CMVentana"
        Me.CMVentana.Size = New System.Drawing.Size(61, 4)
        '
        'MenuMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 608)
        Me.Controls.Add(Me.NavBar)
        Me.Controls.Add(Me.krBotonesMDI)
        Me.Controls.Add(Me.krHorizontal)
        Me.IsMdiContainer = True
        Me.Name = "MenuMDI"
        Me.Text = "Form1"
        CType(Me.krHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krHorizontal.ResumeLayout(False)
        CType(Me.krBotonesMDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krBotonesMDI.ResumeLayout(False)
        CType(Me.PCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PModificar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PMisDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCambiarUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents krHorizontal As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Public WithEvents krBotonesMDI As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Public WithEvents PCerrar As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents PNuevo As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents PModificar As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents PEliminar As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents PMisDoc As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents S As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents PCambiarUsuario As ComponentFactory.Krypton.Navigator.KryptonPage
    Public WithEvents NavBar As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents CMVentana As System.Windows.Forms.ContextMenuStrip
End Class
