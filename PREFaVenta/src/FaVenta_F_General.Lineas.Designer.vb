Partial Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FaVenta_F_General))
        '
        'NuevoMenuItem
        '
        Me.NuevoMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NuevoMenuItem.Text = "Configurar Lista"
        '
        'BtnEntidadFacturable
        '
        Me.BtnEntidadFacturable.Location = New System.Drawing.Point(3, 49)
        Me.BtnEntidadFacturable.Name = "BtnEntidadFacturable"
        Me.BtnEntidadFacturable.Size = New System.Drawing.Size(26, 21)
        Me.BtnEntidadFacturable.StateDisabled.Back.Image = CType(resources.GetObject("BtnEntidadFacturable.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnEntidadFacturable.StateNormal.Back.Image = CType(resources.GetObject("BtnEntidadFacturable.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnEntidadFacturable.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnEntidadFacturable.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnEntidadFacturable.StateNormal.Border.Image = CType(resources.GetObject("BtnEntidadFacturable.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnEntidadFacturable.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnEntidadFacturable.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StatePressed.Back.Image = CType(resources.GetObject("BtnEntidadFacturable.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnEntidadFacturable.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnEntidadFacturable.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnEntidadFacturable.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateTracking.Back.Image = CType(resources.GetObject("BtnEntidadFacturable.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnEntidadFacturable.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnEntidadFacturable.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnEntidadFacturable.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnEntidadFacturable.TabIndex = 4324247
        Me.BtnEntidadFacturable.Tag = "entfacturable"
        Me.ToolTip1.SetToolTip(Me.BtnEntidadFacturable, "Buscar Entidad Facturable")
        Me.BtnEntidadFacturable.Values.Text = ""
        '
        'BtnBuscarCfgContador
        '
        Me.BtnBuscarCfgContador.Location = New System.Drawing.Point(126, 12)
        Me.BtnBuscarCfgContador.Name = "BtnBuscarCfgContador"
        Me.BtnBuscarCfgContador.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarCfgContador.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgContador.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarCfgContador.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgContador.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarCfgContador.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarCfgContador.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgContador.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarCfgContador.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarCfgContador.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarCfgContador.TabIndex = 4324252
        Me.BtnBuscarCfgContador.Tag = "CfgContador"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarCfgContador, "Buscar CfgContador")
        Me.BtnBuscarCfgContador.Values.Text = ""
        '
        'BtnCnPago
        '
        Me.BtnCnPago.Location = New System.Drawing.Point(433, 85)
        Me.BtnCnPago.Name = "BtnCnPago"
        Me.BtnCnPago.Size = New System.Drawing.Size(26, 21)
        Me.BtnCnPago.StateDisabled.Back.Image = CType(resources.GetObject("BtnCnPago.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCnPago.StateNormal.Back.Image = CType(resources.GetObject("BtnCnPago.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnCnPago.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCnPago.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnCnPago.StateNormal.Border.Image = CType(resources.GetObject("BtnCnPago.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnCnPago.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnCnPago.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCnPago.StatePressed.Back.Image = CType(resources.GetObject("BtnCnPago.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnCnPago.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCnPago.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnCnPago.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCnPago.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnCnPago.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateTracking.Back.Image = CType(resources.GetObject("BtnCnPago.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCnPago.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnCnPago.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCnPago.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnCnPago.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCnPago.TabIndex = 4324256
        Me.BtnCnPago.Tag = "cnpago"
        Me.ToolTip1.SetToolTip(Me.BtnCnPago, "Buscar Condición Pago")
        Me.BtnCnPago.Values.Text = ""
        '
        'BtnDiaPago
        '
        Me.BtnDiaPago.ContextMenuStrip = Me.CMTHerramientaBuscar
        Me.BtnDiaPago.Location = New System.Drawing.Point(328, 85)
        Me.BtnDiaPago.Name = "BtnDiaPago"
        Me.BtnDiaPago.Size = New System.Drawing.Size(26, 21)
        Me.BtnDiaPago.StateDisabled.Back.Image = CType(resources.GetObject("BtnDiaPago.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDiaPago.StateNormal.Back.Image = CType(resources.GetObject("BtnDiaPago.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnDiaPago.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDiaPago.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnDiaPago.StateNormal.Border.Image = CType(resources.GetObject("BtnDiaPago.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnDiaPago.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnDiaPago.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StatePressed.Back.Image = CType(resources.GetObject("BtnDiaPago.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDiaPago.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnDiaPago.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnDiaPago.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateTracking.Back.Image = CType(resources.GetObject("BtnDiaPago.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDiaPago.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnDiaPago.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnDiaPago.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDiaPago.TabIndex = 4324259
        Me.BtnDiaPago.Tag = "tipdiapago"
        Me.ToolTip1.SetToolTip(Me.BtnDiaPago, "Bucar Día Pago")
        Me.BtnDiaPago.Values.Text = ""
        '
        'CMTHerramientaBuscar
        '
        Me.CMTHerramientaBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMTHerramientaBuscar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMTNuevo})
        Me.CMTHerramientaBuscar.Name = "CMTHerramientaBuscar"
        Me.CMTHerramientaBuscar.Size = New System.Drawing.Size(164, 26)
        '
        'CMTNuevo
        '
        Me.CMTNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMTNuevo.Image = CType(resources.GetObject("CMTNuevo.Image"), System.Drawing.Image)
        Me.CMTNuevo.Name = "CMTNuevo"
        Me.CMTNuevo.Size = New System.Drawing.Size(163, 22)
        Me.CMTNuevo.Text = "Configurar Lista"
        '
        'BtnBanco
        '
        Me.BtnBanco.Location = New System.Drawing.Point(551, 11)
        Me.BtnBanco.Name = "BtnBanco"
        Me.BtnBanco.Size = New System.Drawing.Size(26, 21)
        Me.BtnBanco.StateDisabled.Back.Image = CType(resources.GetObject("BtnBanco.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBanco.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBanco.StateNormal.Back.Image = CType(resources.GetObject("BtnBanco.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBanco.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBanco.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBanco.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBanco.StateNormal.Border.Image = CType(resources.GetObject("BtnBanco.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBanco.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBanco.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBanco.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBanco.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBanco.StatePressed.Back.Image = CType(resources.GetObject("BtnBanco.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBanco.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBanco.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBanco.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBanco.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBanco.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBanco.StateTracking.Back.Image = CType(resources.GetObject("BtnBanco.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBanco.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBanco.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBanco.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBanco.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBanco.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBanco.TabIndex = 4324314
        Me.BtnBanco.Tag = "banco"
        Me.ToolTip1.SetToolTip(Me.BtnBanco, "Buscar Banco del Cliente")
        Me.BtnBanco.Values.Text = ""
        '
        'BtnDireccion
        '
        Me.BtnDireccion.Location = New System.Drawing.Point(3, 85)
        Me.BtnDireccion.Name = "BtnDireccion"
        Me.BtnDireccion.Size = New System.Drawing.Size(26, 21)
        Me.BtnDireccion.StateDisabled.Back.Image = CType(resources.GetObject("BtnDireccion.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDireccion.StateNormal.Back.Image = CType(resources.GetObject("BtnDireccion.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnDireccion.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDireccion.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnDireccion.StateNormal.Border.Image = CType(resources.GetObject("BtnDireccion.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnDireccion.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnDireccion.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDireccion.StatePressed.Back.Image = CType(resources.GetObject("BtnDireccion.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnDireccion.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDireccion.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnDireccion.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDireccion.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnDireccion.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateTracking.Back.Image = CType(resources.GetObject("BtnDireccion.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnDireccion.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnDireccion.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnDireccion.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnDireccion.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnDireccion.TabIndex = 4324321
        Me.BtnDireccion.Tag = "domicilio"
        Me.ToolTip1.SetToolTip(Me.BtnDireccion, "Buscar Dirección del Cliente")
        Me.BtnDireccion.Values.Text = ""
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Location = New System.Drawing.Point(322, 49)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(26, 21)
        Me.BtnPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnPaciente.TabIndex = 4324323
        Me.BtnPaciente.Tag = "entfacturable"
        Me.ToolTip1.SetToolTip(Me.BtnPaciente, "Buscar Entidad Facturable")
        Me.BtnPaciente.Values.Text = ""
        '
        'BtnBancoPropio
        '
        Me.BtnBancoPropio.Location = New System.Drawing.Point(7, 22)
        Me.BtnBancoPropio.Name = "BtnBancoPropio"
        Me.BtnBancoPropio.Size = New System.Drawing.Size(26, 21)
        Me.BtnBancoPropio.StateDisabled.Back.Image = CType(resources.GetObject("BtnBancoPropio.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBancoPropio.StateNormal.Back.Image = CType(resources.GetObject("BtnBancoPropio.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBancoPropio.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBancoPropio.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBancoPropio.StateNormal.Border.Image = CType(resources.GetObject("BtnBancoPropio.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBancoPropio.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBancoPropio.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StatePressed.Back.Image = CType(resources.GetObject("BtnBancoPropio.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBancoPropio.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBancoPropio.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBancoPropio.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateTracking.Back.Image = CType(resources.GetObject("BtnBancoPropio.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBancoPropio.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBancoPropio.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBancoPropio.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBancoPropio.TabIndex = 10286
        Me.BtnBancoPropio.Tag = "empbanco"
        Me.ToolTip1.SetToolTip(Me.BtnBancoPropio, "Banco Propio")
        Me.BtnBancoPropio.Values.Text = ""
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.LabelEx53)
        Me.UiTabPage2.Controls.Add(Me.LabelEx14)
        Me.UiTabPage2.Controls.Add(Me.LabelEx54)
        Me.UiTabPage2.Controls.Add(Me.LabelEx55)
        Me.UiTabPage2.Controls.Add(Me.LabelEx56)
        Me.UiTabPage2.Controls.Add(Me.LabelEx57)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_6)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_5)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_8)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_4)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_12)
        Me.UiTabPage2.Controls.Add(Me.cmbfaventalin_10)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_7)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_9)
        Me.UiTabPage2.Controls.Add(Me.LabelEx24)
        Me.UiTabPage2.Controls.Add(Me.LabelEx17)
        Me.UiTabPage2.Controls.Add(Me.LabelEx15)
        Me.UiTabPage2.Controls.Add(Me.LabelEx22)
        Me.UiTabPage2.Controls.Add(Me.LabelEx23)
        Me.UiTabPage2.Controls.Add(Me.BtnCntFacturable)
        Me.UiTabPage2.Controls.Add(Me.LabelEx33)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_3)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_13)
        Me.UiTabPage2.Controls.Add(Me.LabelEx25)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_2)
        Me.UiTabPage2.Controls.Add(Me.LabelEx36)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_1)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_0)
        Me.UiTabPage2.Controls.Add(Me.LabelEx35)
        Me.UiTabPage2.Controls.Add(Me.cmbfaventalin_14)
        Me.UiTabPage2.Controls.Add(Me.txtfaventalin_11)
        Me.UiTabPage2.Controls.Add(Me.LabelEx30)
        Me.UiTabPage2.Controls.Add(Me.ShapeContainer1)
        Me.UiTabPage2.Key = "faventalin"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(797, 326)
        Me.UiTabPage2.TabIndex = 7
        Me.UiTabPage2.Tag = "175"
        Me.UiTabPage2.Text = "Líneas"
        '
        'LabelEx53
        '
        Me.LabelEx53.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx53.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx53.Location = New System.Drawing.Point(707, 33)
        Me.LabelEx53.Name = "LabelEx53"
        Me.LabelEx53.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx53.TabIndex = 74787
        Me.LabelEx53.Text = "u"
        Me.LabelEx53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEx53.Visible = False
        '
        'LabelEx14
        '
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(707, 121)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx14.TabIndex = 74786
        Me.LabelEx14.Text = "€"
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx54
        '
        Me.LabelEx54.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx54.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx54.Location = New System.Drawing.Point(707, 98)
        Me.LabelEx54.Name = "LabelEx54"
        Me.LabelEx54.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx54.TabIndex = 74786
        Me.LabelEx54.Text = "€"
        Me.LabelEx54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx55
        '
        Me.LabelEx55.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx55.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx55.Location = New System.Drawing.Point(707, 148)
        Me.LabelEx55.Name = "LabelEx55"
        Me.LabelEx55.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx55.TabIndex = 74785
        Me.LabelEx55.Text = "€"
        Me.LabelEx55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx56
        '
        Me.LabelEx56.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx56.Location = New System.Drawing.Point(707, 55)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx56.TabIndex = 74784
        Me.LabelEx56.Text = "€"
        Me.LabelEx56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx57
        '
        Me.LabelEx57.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx57.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx57.Location = New System.Drawing.Point(707, 76)
        Me.LabelEx57.Name = "LabelEx57"
        Me.LabelEx57.Size = New System.Drawing.Size(13, 13)
        Me.LabelEx57.TabIndex = 74783
        Me.LabelEx57.Text = "€"
        Me.LabelEx57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtfaventalin_6
        '
        Me.txtfaventalin_6.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_6.CbBuscarEntidad = Nothing
        Me.txtfaventalin_6.CbBuscarPosicion = 0
        Me.txtfaventalin_6.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_6.CbEsRequerido = False
        Me.txtfaventalin_6.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_6.CbTipoTexto = CLPTextBox.TipTexto.Self
        Me.txtfaventalin_6.CbUserValues = Nothing
        Me.txtfaventalin_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_6.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_6.Location = New System.Drawing.Point(624, 53)
        Me.txtfaventalin_6.MaxLength = 50
        Me.txtfaventalin_6.Name = "txtfaventalin_6"
        Me.txtfaventalin_6.Size = New System.Drawing.Size(82, 20)
        Me.txtfaventalin_6.TabIndex = 4
        Me.txtfaventalin_6.Tag = "6"
        Me.txtfaventalin_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventalin_5
        '
        Me.txtfaventalin_5.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_5.CbBuscarEntidad = Nothing
        Me.txtfaventalin_5.CbBuscarPosicion = 0
        Me.txtfaventalin_5.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_5.CbEsRequerido = False
        Me.txtfaventalin_5.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_5.CbTipoTexto = CLPTextBox.TipTexto.Self
        Me.txtfaventalin_5.CbUserValues = Nothing
        Me.txtfaventalin_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_5.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_5.Location = New System.Drawing.Point(624, 31)
        Me.txtfaventalin_5.MaxLength = 50
        Me.txtfaventalin_5.Name = "txtfaventalin_5"
        Me.txtfaventalin_5.Size = New System.Drawing.Size(82, 20)
        Me.txtfaventalin_5.TabIndex = 3
        Me.txtfaventalin_5.Tag = "5"
        Me.txtfaventalin_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventalin_8
        '
        Me.txtfaventalin_8.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_8.CbBuscarEntidad = Nothing
        Me.txtfaventalin_8.CbBuscarPosicion = 0
        Me.txtfaventalin_8.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_8.CbEsRequerido = False
        Me.txtfaventalin_8.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_8.CbTipoTexto = CLPTextBox.TipTexto.Self
        Me.txtfaventalin_8.CbUserValues = Nothing
        Me.txtfaventalin_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_8.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_8.Location = New System.Drawing.Point(572, 96)
        Me.txtfaventalin_8.MaxLength = 50
        Me.txtfaventalin_8.Name = "txtfaventalin_8"
        Me.txtfaventalin_8.Size = New System.Drawing.Size(31, 20)
        Me.txtfaventalin_8.TabIndex = 5
        Me.txtfaventalin_8.Tag = "8"
        Me.txtfaventalin_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventalin_4
        '
        Me.txtfaventalin_4.BackColor = System.Drawing.Color.White
        Me.txtfaventalin_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_4.CbBuscarEntidad = Nothing
        Me.txtfaventalin_4.CbBuscarPosicion = 0
        Me.txtfaventalin_4.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_4.CbEsRequerido = False
        Me.txtfaventalin_4.CbFormat = CLPTextBox.tbFormats.Subject
        Me.txtfaventalin_4.CbTipoTexto = CLPTextBox.TipTexto.Self
        Me.txtfaventalin_4.CbUserValues = Nothing
        Me.txtfaventalin_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_4.ForeColor = System.Drawing.Color.Black
        Me.txtfaventalin_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_4.Location = New System.Drawing.Point(41, 40)
        Me.txtfaventalin_4.Multiline = True
        Me.txtfaventalin_4.Name = "txtfaventalin_4"
        Me.txtfaventalin_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtfaventalin_4.Size = New System.Drawing.Size(476, 66)
        Me.txtfaventalin_4.TabIndex = 2
        Me.txtfaventalin_4.Tag = "4"
        '
        'txtfaventalin_12
        '
        Me.txtfaventalin_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_12.CbBuscarEntidad = Nothing
        Me.txtfaventalin_12.CbBuscarPosicion = 0
        Me.txtfaventalin_12.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_12.CbEsRequerido = False
        Me.txtfaventalin_12.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_12.CbTipoTexto = CLPTextBox.TipTexto.Integer
        Me.txtfaventalin_12.CbUserValues = Nothing
        Me.txtfaventalin_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_12.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_12.Location = New System.Drawing.Point(612, 143)
        Me.txtfaventalin_12.MaxLength = 50
        Me.txtfaventalin_12.Name = "txtfaventalin_12"
        Me.txtfaventalin_12.ReadOnly = True
        Me.txtfaventalin_12.Size = New System.Drawing.Size(94, 20)
        Me.txtfaventalin_12.TabIndex = 10293
        Me.txtfaventalin_12.Tag = "12"
        Me.txtfaventalin_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbfaventalin_10
        '
        Me.cmbfaventalin_10.BackColor = System.Drawing.Color.White
        Me.cmbfaventalin_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbfaventalin_10.CbBuscarEntidad = "tipiva"
        Me.cmbfaventalin_10.CbBuscarPosicion = 0
        Me.cmbfaventalin_10.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Self
        Me.cmbfaventalin_10.ContextMenuStrip = Me.CMCombo
        Me.cmbfaventalin_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbfaventalin_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbfaventalin_10.ForeColor = System.Drawing.Color.Black
        Me.cmbfaventalin_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbfaventalin_10.FormattingEnabled = True
        Me.cmbfaventalin_10.Location = New System.Drawing.Point(564, 119)
        Me.cmbfaventalin_10.Name = "cmbfaventalin_10"
        Me.cmbfaventalin_10.Size = New System.Drawing.Size(72, 21)
        Me.cmbfaventalin_10.TabIndex = 6
        Me.cmbfaventalin_10.Tag = "10"
        '
        'txtfaventalin_7
        '
        Me.txtfaventalin_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_7.CbBuscarEntidad = Nothing
        Me.txtfaventalin_7.CbBuscarPosicion = 0
        Me.txtfaventalin_7.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_7.CbEsRequerido = False
        Me.txtfaventalin_7.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_7.CbTipoTexto = CLPTextBox.TipTexto.Integer
        Me.txtfaventalin_7.CbUserValues = Nothing
        Me.txtfaventalin_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_7.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_7.Location = New System.Drawing.Point(624, 74)
        Me.txtfaventalin_7.MaxLength = 50
        Me.txtfaventalin_7.Name = "txtfaventalin_7"
        Me.txtfaventalin_7.ReadOnly = True
        Me.txtfaventalin_7.Size = New System.Drawing.Size(82, 20)
        Me.txtfaventalin_7.TabIndex = 10288
        Me.txtfaventalin_7.Tag = "7"
        Me.txtfaventalin_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfaventalin_9
        '
        Me.txtfaventalin_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_9.CbBuscarEntidad = Nothing
        Me.txtfaventalin_9.CbBuscarPosicion = 0
        Me.txtfaventalin_9.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_9.CbEsRequerido = False
        Me.txtfaventalin_9.CbFormat = CLPTextBox.tbFormats.Importe
        Me.txtfaventalin_9.CbTipoTexto = CLPTextBox.TipTexto.Integer
        Me.txtfaventalin_9.CbUserValues = Nothing
        Me.txtfaventalin_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtfaventalin_9.ForeColor = System.Drawing.Color.Red
        Me.txtfaventalin_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtfaventalin_9.Location = New System.Drawing.Point(624, 96)
        Me.txtfaventalin_9.MaxLength = 50
        Me.txtfaventalin_9.Name = "txtfaventalin_9"
        Me.txtfaventalin_9.ReadOnly = True
        Me.txtfaventalin_9.Size = New System.Drawing.Size(82, 20)
        Me.txtfaventalin_9.TabIndex = 10290
        Me.txtfaventalin_9.Tag = "9"
        Me.txtfaventalin_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx24
        '
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(537, 145)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(75, 13)
        Me.LabelEx24.TabIndex = 10296
        Me.LabelEx24.Text = "Total Línea"
        Me.LabelEx24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEx17
        '
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(537, 101)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(89, 18)
        Me.LabelEx17.TabIndex = 10295
        Me.LabelEx17.Text = "Desc.            %:"
        '
        'LabelEx15
        '
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(537, 78)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(89, 13)
        Me.LabelEx15.TabIndex = 10294
        Me.LabelEx15.Text = "SubTotal:"
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEx22
        '
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(537, 59)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(89, 13)
        Me.LabelEx22.TabIndex = 10300
        Me.LabelEx22.Text = "Precio Unit.:"
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEx23
        '
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(537, 35)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(89, 13)
        Me.LabelEx23.TabIndex = 10299
        Me.LabelEx23.Text = "Cantidad:"
        Me.LabelEx23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnCntFacturable
        '
        Me.BtnCntFacturable.Location = New System.Drawing.Point(8, 40)
        Me.BtnCntFacturable.Name = "BtnCntFacturable"
        Me.BtnCntFacturable.Size = New System.Drawing.Size(26, 21)
        Me.BtnCntFacturable.StateDisabled.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StateNormal.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnCntFacturable.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnCntFacturable.StateNormal.Border.Image = CType(resources.GetObject("BtnCntFacturable.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnCntFacturable.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnCntFacturable.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StatePressed.Back.Image = CType(resources.GetObject("BtnCntFacturable.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnCntFacturable.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnCntFacturable.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateTracking.Back.Image = CType(resources.GetObject("BtnCntFacturable.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnCntFacturable.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnCntFacturable.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnCntFacturable.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnCntFacturable.TabIndex = 10285
        Me.BtnCntFacturable.Values.Text = ""
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(41, 26)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(105, 13)
        Me.LabelEx33.TabIndex = 10284
        Me.LabelEx33.Text = "Descripción Línea"
        '
        'txtfaventalin_3
        '
        Me.txtfaventalin_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtfaventalin_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfaventalin_3.CbBuscarEntidad = ""
        Me.txtfaventalin_3.CbBuscarPosicion = 0
        Me.txtfaventalin_3.CbDecimals = CType(2, Byte)
        Me.txtfaventalin_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtfaventalin_3.CbEsRequerido = False
        Me.txtfaventalin_3.CbFormat = CLPTextBox.tbFormats.Subject
        Me.txtfaventalin_3.CbTipoTexto = CLPTextBox.TipTexto.Integer
        Me.txtfaventalin_3.CbUserValues = Nothing
        Me.txtfaventalin_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
