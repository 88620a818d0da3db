<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMdi
    Inherits PREMenuMDI.MenuMDI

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuMdi))
        CType(Me.krHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krHorizontal.SuspendLayout()
        CType(Me.krBotonesMDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krBotonesMDI.SuspendLayout()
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
        Me.krHorizontal.Size = New System.Drawing.Size(792, 36)
        Me.krHorizontal.StateNormal.Panel.Color1 = System.Drawing.Color.CornflowerBlue
        Me.krHorizontal.StateNormal.Panel.Color2 = System.Drawing.Color.WhiteSmoke
        Me.krHorizontal.StateNormal.Panel.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SeparatorDark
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
        Me.krBotonesMDI.Group.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackClearIcons
        Me.krBotonesMDI.Group.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.None
        Me.krBotonesMDI.Panel.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelCustom3
        Me.krBotonesMDI.Size = New System.Drawing.Size(792, 28)
        Me.krBotonesMDI.StateNormal.Panel.Color1 = System.Drawing.Color.WhiteSmoke
        Me.krBotonesMDI.StateNormal.Panel.Color2 = System.Drawing.Color.WhiteSmoke
        Me.krBotonesMDI.StateNormal.Panel.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SeparatorDark
        Me.krBotonesMDI.StatePressed.Tab.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.krBotonesMDI.StatePressed.Tab.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.Inherit
        Me.krBotonesMDI.StatePressed.Tab.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Centre
        Me.krBotonesMDI.StatePressed.Tab.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.krBotonesMDI.StatePressed.Tab.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.krBotonesMDI.StatePressed.Tab.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.Inherit
        Me.krBotonesMDI.StatePressed.Tab.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Centre
        Me.krBotonesMDI.StateSelected.CheckButton.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.krBotonesMDI.StateSelected.CheckButton.Border.Color1 = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.krBotonesMDI.StateSelected.CheckButton.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.krBotonesMDI.StateSelected.Tab.Border.ColorAngle = 0.0!
        Me.krBotonesMDI.StateSelected.Tab.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.krBotonesMDI.StateSelected.Tab.Border.Width = 0
        '
        'NavBar
        '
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
        Me.NavBar.Location = New System.Drawing.Point(677, 64)
        Me.NavBar.OptionsNavPane.ExpandedWidth = 115
        Me.NavBar.Size = New System.Drawing.Size(115, 518)
        '
        'MenuMdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(792, 582)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MenuMdi"
        Me.Text = "NovaGold"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.krHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krHorizontal.ResumeLayout(False)
        CType(Me.krBotonesMDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krBotonesMDI.ResumeLayout(False)
        CType(Me.NavBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
