<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabla))
        Me.CmBtnHerramientas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VistaPreviaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportarAExcelTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirEnWordTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerarPDFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHerramientas = New Janus.Windows.EditControls.UIGroupBox
        Me.btnWord = New System.Windows.Forms.Button
        Me.btnExcel = New System.Windows.Forms.Button
        Me.btnPdf = New System.Windows.Forms.Button
        Me.mnuImprimir = New Janus.Windows.EditControls.UIGroupBox
        Me.btnImpGrid = New System.Windows.Forms.Button
        Me.CmTDBGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfigurarStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DiseñosTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EstilosTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CARGARAPARIENCIATSTRIPMITEM = New System.Windows.Forms.ToolStripMenuItem
        Me.ResaltarFilasTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CambiarAparienciaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.VerOcultarColumnasTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.VISTAGRIDTSTRIPMITEM = New System.Windows.Forms.ToolStripMenuItem
        Me.EstadisticaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CmTBtnAvisos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GestionTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CmBtnImprimir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlbTabla = New Janus.Windows.EditControls.UIGroupBox
        Me.btnAvisos = New System.Windows.Forms.Button
        Me.btnActualizar = New System.Windows.Forms.Button
        Me.btnBusqueda = New System.Windows.Forms.Button
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.btnHerramientas = New System.Windows.Forms.Button
        Me.GC = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        Me.GCAviso = New DevExpress.XtraGrid.GridControl
        Me.GVAviso = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.CmBtnHerramientas.SuspendLayout()
        CType(Me.mnuHerramientas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuHerramientas.SuspendLayout()
        CType(Me.mnuImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuImprimir.SuspendLayout()
        Me.CmTDBGrid.SuspendLayout()
        Me.CmTBtnAvisos.SuspendLayout()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.GC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmBtnHerramientas
        '
        Me.CmBtnHerramientas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VistaPreviaTStripMItem, Me.ToolStripSeparator2, Me.ExportarAExcelTStripMItem, Me.ImprimirEnWordTStripMItem, Me.GenerarPDFTStripMItem})
        Me.CmBtnHerramientas.Name = "CmBtnHerramientas"
        Me.CmBtnHerramientas.Size = New System.Drawing.Size(168, 98)
        '
        'VistaPreviaTStripMItem
        '
        Me.VistaPreviaTStripMItem.Image = CType(resources.GetObject("VistaPreviaTStripMItem.Image"), System.Drawing.Image)
        Me.VistaPreviaTStripMItem.Name = "VistaPreviaTStripMItem"
        Me.VistaPreviaTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.VistaPreviaTStripMItem.Text = "Vista Previa"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'ExportarAExcelTStripMItem
        '
        Me.ExportarAExcelTStripMItem.Image = CType(resources.GetObject("ExportarAExcelTStripMItem.Image"), System.Drawing.Image)
        Me.ExportarAExcelTStripMItem.Name = "ExportarAExcelTStripMItem"
        Me.ExportarAExcelTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.ExportarAExcelTStripMItem.Text = "Exportar a Excel"
        '
        'ImprimirEnWordTStripMItem
        '
        Me.ImprimirEnWordTStripMItem.Image = CType(resources.GetObject("ImprimirEnWordTStripMItem.Image"), System.Drawing.Image)
        Me.ImprimirEnWordTStripMItem.Name = "ImprimirEnWordTStripMItem"
        Me.ImprimirEnWordTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.ImprimirEnWordTStripMItem.Text = "Imprimir en Word"
        '
        'GenerarPDFTStripMItem
        '
        Me.GenerarPDFTStripMItem.Image = CType(resources.GetObject("GenerarPDFTStripMItem.Image"), System.Drawing.Image)
        Me.GenerarPDFTStripMItem.Name = "GenerarPDFTStripMItem"
        Me.GenerarPDFTStripMItem.Size = New System.Drawing.Size(167, 22)
        Me.GenerarPDFTStripMItem.Text = "Generar PDF"
        '
        'mnuHerramientas
        '
        Me.mnuHerramientas.Controls.Add(Me.btnWord)
        Me.mnuHerramientas.Controls.Add(Me.btnExcel)
        Me.mnuHerramientas.Controls.Add(Me.btnPdf)
        Me.mnuHerramientas.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mnuHerramientas.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.UseAlpha
        Me.mnuHerramientas.FormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.mnuHerramientas.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.mnuHerramientas.FormatStyle.Blend = 0.0!
        Me.mnuHerramientas.FormatStyle.BlendGradient = 1.0!
        Me.mnuHerramientas.FormatStyle.ForeColor = System.Drawing.Color.White
        Me.mnuHerramientas.Location = New System.Drawing.Point(8, 35)
        Me.mnuHerramientas.Name = "mnuHerramientas"
        Me.mnuHerramientas.Size = New System.Drawing.Size(182, 101)
        Me.mnuHerramientas.TabIndex = 21
        Me.mnuHerramientas.Visible = False
        Me.mnuHerramientas.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnWord
        '
        Me.btnWord.BackColor = System.Drawing.Color.Transparent
        Me.btnWord.FlatAppearance.BorderSize = 0
        Me.btnWord.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnWord.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnWord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWord.Image = CType(resources.GetObject("btnWord.Image"), System.Drawing.Image)
        Me.btnWord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWord.Location = New System.Drawing.Point(3, 68)
        Me.btnWord.Name = "btnWord"
        Me.btnWord.Size = New System.Drawing.Size(176, 23)
        Me.btnWord.TabIndex = 23
        Me.btnWord.Text = "         Imprimir en Word"
        Me.btnWord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWord.UseVisualStyleBackColor = False
        '
        'btnExcel
        '
        Me.btnExcel.BackColor = System.Drawing.Color.Transparent
        Me.btnExcel.FlatAppearance.BorderSize = 0
        Me.btnExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(4, 11)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(175, 23)
        Me.btnExcel.TabIndex = 22
        Me.btnExcel.Text = "         Exportar a Excel"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.UseVisualStyleBackColor = False
        '
        'btnPdf
        '
        Me.btnPdf.BackColor = System.Drawing.Color.Transparent
        Me.btnPdf.FlatAppearance.BorderSize = 0
        Me.btnPdf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnPdf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnPdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPdf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Image = CType(resources.GetObject("btnPdf.Image"), System.Drawing.Image)
        Me.btnPdf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPdf.Location = New System.Drawing.Point(3, 39)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(176, 23)
        Me.btnPdf.TabIndex = 23
        Me.btnPdf.Text = "         Generar Pdf"
        Me.btnPdf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPdf.UseVisualStyleBackColor = False
        '
        'mnuImprimir
        '
        Me.mnuImprimir.Controls.Add(Me.btnImpGrid)
        Me.mnuImprimir.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mnuImprimir.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.UseAlpha
        Me.mnuImprimir.FormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.mnuImprimir.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.mnuImprimir.FormatStyle.Blend = 0.0!
        Me.mnuImprimir.FormatStyle.BlendGradient = 1.0!
        Me.mnuImprimir.FormatStyle.ForeColor = System.Drawing.Color.White
        Me.mnuImprimir.Location = New System.Drawing.Point(206, 35)
        Me.mnuImprimir.Name = "mnuImprimir"
        Me.mnuImprimir.Size = New System.Drawing.Size(182, 45)
        Me.mnuImprimir.TabIndex = 22
        Me.mnuImprimir.Visible = False
        Me.mnuImprimir.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnImpGrid
        '
        Me.btnImpGrid.BackColor = System.Drawing.Color.Transparent
        Me.btnImpGrid.FlatAppearance.BorderSize = 0
        Me.btnImpGrid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImpGrid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnImpGrid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImpGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpGrid.Image = CType(resources.GetObject("btnImpGrid.Image"), System.Drawing.Image)
        Me.btnImpGrid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpGrid.Location = New System.Drawing.Point(3, 14)
        Me.btnImpGrid.Name = "btnImpGrid"
        Me.btnImpGrid.Size = New System.Drawing.Size(176, 23)
        Me.btnImpGrid.TabIndex = 23
        Me.btnImpGrid.Text = "         Imprimir la Cuadricula"
        Me.btnImpGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpGrid.UseVisualStyleBackColor = False
        '
        'CmTDBGrid
        '
        Me.CmTDBGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTDBGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurarStripMItem, Me.DiseñosTStripMItem, Me.EstilosTStripMItem, Me.ToolStripSeparator1, Me.VerOcultarColumnasTStripMItem, Me.ToolStripSeparator3, Me.VISTAGRIDTSTRIPMITEM, Me.EstadisticaTStripMItem})
        Me.CmTDBGrid.Name = "CmRaton"
        Me.CmTDBGrid.Size = New System.Drawing.Size(190, 170)
        '
        'ConfigurarStripMItem
        '
        Me.ConfigurarStripMItem.Image = CType(resources.GetObject("ConfigurarStripMItem.Image"), System.Drawing.Image)
        Me.ConfigurarStripMItem.Name = "ConfigurarStripMItem"
        Me.ConfigurarStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.ConfigurarStripMItem.Text = "Config. Diseños"
        '
        'DiseñosTStripMItem
        '
        Me.DiseñosTStripMItem.Image = CType(resources.GetObject("DiseñosTStripMItem.Image"), System.Drawing.Image)
        Me.DiseñosTStripMItem.Name = "DiseñosTStripMItem"
        Me.DiseñosTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.DiseñosTStripMItem.Text = "Diseños"
        '
        'EstilosTStripMItem
        '
        Me.EstilosTStripMItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CARGARAPARIENCIATSTRIPMITEM, Me.ResaltarFilasTStripMItem, Me.CambiarAparienciaTStripMItem})
        Me.EstilosTStripMItem.Image = CType(resources.GetObject("EstilosTStripMItem.Image"), System.Drawing.Image)
        Me.EstilosTStripMItem.Name = "EstilosTStripMItem"
        Me.EstilosTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.EstilosTStripMItem.Text = "Estilos"
        '
        'CARGARAPARIENCIATSTRIPMITEM
        '
        Me.CARGARAPARIENCIATSTRIPMITEM.Image = CType(resources.GetObject("CARGARAPARIENCIATSTRIPMITEM.Image"), System.Drawing.Image)
        Me.CARGARAPARIENCIATSTRIPMITEM.Name = "CARGARAPARIENCIATSTRIPMITEM"
        Me.CARGARAPARIENCIATSTRIPMITEM.Size = New System.Drawing.Size(171, 22)
        Me.CARGARAPARIENCIATSTRIPMITEM.Text = "Cargar Apariencia"
        '
        'ResaltarFilasTStripMItem
        '
        Me.ResaltarFilasTStripMItem.Image = CType(resources.GetObject("ResaltarFilasTStripMItem.Image"), System.Drawing.Image)
        Me.ResaltarFilasTStripMItem.Name = "ResaltarFilasTStripMItem"
        Me.ResaltarFilasTStripMItem.Size = New System.Drawing.Size(171, 22)
        Me.ResaltarFilasTStripMItem.Text = "NO Resaltar Filas"
        '
        'CambiarAparienciaTStripMItem
        '
        Me.CambiarAparienciaTStripMItem.Image = CType(resources.GetObject("CambiarAparienciaTStripMItem.Image"), System.Drawing.Image)
        Me.CambiarAparienciaTStripMItem.Name = "CambiarAparienciaTStripMItem"
        Me.CambiarAparienciaTStripMItem.Size = New System.Drawing.Size(171, 22)
        Me.CambiarAparienciaTStripMItem.Text = "Config. Estilos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'VerOcultarColumnasTStripMItem
        '
        Me.VerOcultarColumnasTStripMItem.Image = CType(resources.GetObject("VerOcultarColumnasTStripMItem.Image"), System.Drawing.Image)
        Me.VerOcultarColumnasTStripMItem.Name = "VerOcultarColumnasTStripMItem"
        Me.VerOcultarColumnasTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.VerOcultarColumnasTStripMItem.Text = "Ver/Ocultar Columnas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        '
        'VISTAGRIDTSTRIPMITEM
        '
        Me.VISTAGRIDTSTRIPMITEM.Image = CType(resources.GetObject("VISTAGRIDTSTRIPMITEM.Image"), System.Drawing.Image)
        Me.VISTAGRIDTSTRIPMITEM.Name = "VISTAGRIDTSTRIPMITEM"
        Me.VISTAGRIDTSTRIPMITEM.Size = New System.Drawing.Size(189, 22)
        Me.VISTAGRIDTSTRIPMITEM.Text = "Vista Formulario"
        '
        'EstadisticaTStripMItem
        '
        Me.EstadisticaTStripMItem.Image = CType(resources.GetObject("EstadisticaTStripMItem.Image"), System.Drawing.Image)
        Me.EstadisticaTStripMItem.Name = "EstadisticaTStripMItem"
        Me.EstadisticaTStripMItem.Size = New System.Drawing.Size(189, 22)
        Me.EstadisticaTStripMItem.Text = "Estadística"
        '
        'CmTBtnAvisos
        '
        Me.CmTBtnAvisos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmTBtnAvisos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoTStripMItem, Me.GestionTStripMItem})
        Me.CmTBtnAvisos.Name = "CmTBtnImprimir"
        Me.CmTBtnAvisos.Size = New System.Drawing.Size(147, 48)
        '
        'NuevoTStripMItem
        '
        Me.NuevoTStripMItem.Image = CType(resources.GetObject("NuevoTStripMItem.Image"), System.Drawing.Image)
        Me.NuevoTStripMItem.Name = "NuevoTStripMItem"
        Me.NuevoTStripMItem.Size = New System.Drawing.Size(146, 22)
        Me.NuevoTStripMItem.Text = "Nuevo aviso"
        '
        'GestionTStripMItem
        '
        Me.GestionTStripMItem.Image = CType(resources.GetObject("GestionTStripMItem.Image"), System.Drawing.Image)
        Me.GestionTStripMItem.Name = "GestionTStripMItem"
        Me.GestionTStripMItem.Size = New System.Drawing.Size(146, 22)
        Me.GestionTStripMItem.Text = "Gestión avisos"
        '
        'CmBtnImprimir
        '
        Me.CmBtnImprimir.Name = "CmBtnImprimir"
        Me.CmBtnImprimir.Size = New System.Drawing.Size(61, 4)
        '
        'TlbTabla
        '
        Me.TlbTabla.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TlbTabla.Controls.Add(Me.btnAvisos)
        Me.TlbTabla.Controls.Add(Me.btnActualizar)
        Me.TlbTabla.Controls.Add(Me.btnBusqueda)
        Me.TlbTabla.Controls.Add(Me.btnImprimir)
        Me.TlbTabla.Controls.Add(Me.btnHerramientas)
        Me.TlbTabla.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        Me.TlbTabla.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.TlbTabla.Location = New System.Drawing.Point(0, 0)
        Me.TlbTabla.Margin = New System.Windows.Forms.Padding(1)
        Me.TlbTabla.Name = "TlbTabla"
        Me.TlbTabla.Size = New System.Drawing.Size(998, 25)
        Me.TlbTabla.TabIndex = 27
        Me.TlbTabla.UseThemes = False
        Me.TlbTabla.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Standard
        '
        'btnAvisos
        '
        Me.btnAvisos.BackColor = System.Drawing.Color.Transparent
        Me.btnAvisos.ContextMenuStrip = Me.CmTBtnAvisos
        Me.btnAvisos.FlatAppearance.BorderSize = 0
        Me.btnAvisos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnAvisos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnAvisos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAvisos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvisos.Image = CType(resources.GetObject("btnAvisos.Image"), System.Drawing.Image)
        Me.btnAvisos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAvisos.Location = New System.Drawing.Point(433, 0)
        Me.btnAvisos.Name = "btnAvisos"
        Me.btnAvisos.Size = New System.Drawing.Size(75, 23)
        Me.btnAvisos.TabIndex = 5
        Me.btnAvisos.Text = "Avisos"
        Me.btnAvisos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAvisos.UseVisualStyleBackColor = False
        '
        'btnActualizar
        '
        Me.btnActualizar.BackColor = System.Drawing.Color.Transparent
        Me.btnActualizar.FlatAppearance.BorderSize = 0
        Me.btnActualizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnActualizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnActualizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActualizar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizar.Image = CType(resources.GetObject("btnActualizar.Image"), System.Drawing.Image)
        Me.btnActualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActualizar.Location = New System.Drawing.Point(334, 0)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(93, 23)
        Me.btnActualizar.TabIndex = 4
        Me.btnActualizar.Text = "Actualizar"
        Me.btnActualizar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnActualizar.UseVisualStyleBackColor = False
        '
        'btnBusqueda
        '
        Me.btnBusqueda.BackColor = System.Drawing.Color.Transparent
        Me.btnBusqueda.FlatAppearance.BorderSize = 0
        Me.btnBusqueda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnBusqueda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnBusqueda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBusqueda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBusqueda.Image = CType(resources.GetObject("btnBusqueda.Image"), System.Drawing.Image)
        Me.btnBusqueda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBusqueda.Location = New System.Drawing.Point(206, 0)
        Me.btnBusqueda.Name = "btnBusqueda"
        Me.btnBusqueda.Size = New System.Drawing.Size(128, 23)
        Me.btnBusqueda.TabIndex = 3
        Me.btnBusqueda.Text = "Config. Consultas"
        Me.btnBusqueda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBusqueda.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.Transparent
        Me.btnImprimir.ContextMenuStrip = Me.CmBtnImprimir
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.Location = New System.Drawing.Point(11, 0)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(84, 23)
        Me.btnImprimir.TabIndex = 1
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnHerramientas
        '
        Me.btnHerramientas.BackColor = System.Drawing.Color.Transparent
        Me.btnHerramientas.ContextMenuStrip = Me.CmBtnHerramientas
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnHerramientas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHerramientas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHerramientas.Image = CType(resources.GetObject("btnHerramientas.Image"), System.Drawing.Image)
        Me.btnHerramientas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHerramientas.Location = New System.Drawing.Point(95, 0)
        Me.btnHerramientas.Name = "btnHerramientas"
        Me.btnHerramientas.Size = New System.Drawing.Size(111, 23)
        Me.btnHerramientas.TabIndex = 2
        Me.btnHerramientas.Text = "Herramientas"
        Me.btnHerramientas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHerramientas.UseVisualStyleBackColor = False
        '
        'GC
        '
        Me.GC.ContextMenuStrip = Me.CmTDBGrid
        Me.GC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GC.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GC.EmbeddedNavigator.Name = ""
        Me.GC.Location = New System.Drawing.Point(0, 25)
        Me.GC.LookAndFeel.SkinName = "Coffee"
        Me.GC.MainView = Me.GV
        Me.GC.Name = "GC"
        Me.GC.Size = New System.Drawing.Size(998, 733)
        Me.GC.TabIndex = 30
        Me.GC.Tag = ""
        Me.GC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV, Me.LV})
        '
        'GV
        '
        Me.GV.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GV.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GV.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GV.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GV.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.Empty.Options.UseBackColor = True
        Me.GV.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.EvenRow.Options.UseBackColor = True
        Me.GV.Appearance.EvenRow.Options.UseForeColor = True
        Me.GV.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GV.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GV.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GV.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GV.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GV.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GV.Appearance.FixedLine.Options.UseBackColor = True
        Me.GV.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GV.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GV.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GV.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GV.Appearance.FocusedRow.Options.UseFont = True
        Me.GV.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GV.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GV.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GV.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GV.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GV.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupButton.Options.UseBackColor = True
        Me.GV.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GV.Appearance.GroupButton.Options.UseForeColor = True
        Me.GV.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GV.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GV.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GV.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GV.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GV.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GV.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GV.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GV.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.GroupRow.Options.UseBackColor = True
        Me.GV.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GV.Appearance.GroupRow.Options.UseFont = True
        Me.GV.Appearance.GroupRow.Options.UseForeColor = True
        Me.GV.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GV.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GV.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GV.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GV.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GV.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GV.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GV.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GV.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GV.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GV.Appearance.HorzLine.Options.UseBackColor = True
        Me.GV.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.OddRow.Options.UseBackColor = True
        Me.GV.Appearance.OddRow.Options.UseForeColor = True
        Me.GV.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GV.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GV.Appearance.Preview.Options.UseBackColor = True
        Me.GV.Appearance.Preview.Options.UseForeColor = True
        Me.GV.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.Row.Options.UseBackColor = True
        Me.GV.Appearance.Row.Options.UseForeColor = True
        Me.GV.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GV.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GV.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GV.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GV.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GV.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GV.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GV.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GV.Appearance.SelectedRow.Options.UseFont = True
        Me.GV.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GV.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GV.Appearance.VertLine.Options.UseBackColor = True
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GV.GridControl = Me.GC
        Me.GV.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GV.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GV.Name = "GV"
        Me.GV.OptionsBehavior.AllowIncrementalSearch = True
        Me.GV.OptionsBehavior.Editable = False
        Me.GV.OptionsCustomization.AllowRowSizing = True
        Me.GV.OptionsNavigation.EnterMoveNextColumn = True
        Me.GV.OptionsPrint.AutoWidth = False
        Me.GV.OptionsPrint.ExpandAllGroups = False
        Me.GV.OptionsPrint.PrintDetails = True
        Me.GV.OptionsPrint.PrintFilterInfo = True
        Me.GV.OptionsPrint.UsePrintStyles = True
        Me.GV.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV.OptionsSelection.MultiSelect = True
        Me.GV.OptionsView.ColumnAutoWidth = False
        Me.GV.OptionsView.EnableAppearanceEvenRow = True
        Me.GV.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GV.OptionsView.RowAutoHeight = True
        Me.GV.OptionsView.ShowAutoFilterRow = True
        Me.GV.OptionsView.ShowChildrenInGroupPanel = True
        Me.GV.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupedColumns = True
        Me.GV.OptionsView.ShowGroupPanel = False
        Me.GV.PaintStyleName = "MixedXP"
        Me.GV.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GV.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GC
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "layoutViewTemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.Name = "layoutViewTemplateCard"
        Me.LayoutViewCard1.Text = "layoutViewTemplateCard"
        '
        'GCAviso
        '
        Me.GCAviso.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GCAviso.EmbeddedNavigator.Name = ""
        Me.GCAviso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCAviso.Location = New System.Drawing.Point(382, 423)
        Me.GCAviso.LookAndFeel.SkinName = "Coffee"
        Me.GCAviso.MainView = Me.GVAviso
        Me.GCAviso.Name = "GCAviso"
        Me.GCAviso.Size = New System.Drawing.Size(598, 270)
        Me.GCAviso.TabIndex = 31
        Me.GCAviso.Tag = ""
        Me.GCAviso.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVAviso, Me.LayoutView1})
        '
        'GVAviso
        '
        Me.GVAviso.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVAviso.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVAviso.Appearance.Empty.BackColor = System.Drawing.Color.LightYellow
        Me.GVAviso.Appearance.Empty.Options.UseBackColor = True
        Me.GVAviso.Appearance.EvenRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVAviso.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVAviso.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.FocusedRow.Options.UseFont = True
        Me.GVAviso.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVAviso.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVAviso.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVAviso.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVAviso.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVAviso.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVAviso.Appearance.GroupRow.Options.UseFont = True
        Me.GVAviso.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVAviso.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVAviso.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVAviso.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVAviso.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVAviso.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVAviso.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.HorzLine.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVAviso.Appearance.OddRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.OddRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.OddRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVAviso.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVAviso.Appearance.Preview.Options.UseBackColor = True
        Me.GVAviso.Appearance.Preview.Options.UseForeColor = True
        Me.GVAviso.Appearance.Row.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.Row.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.Row.Options.UseBackColor = True
        Me.GVAviso.Appearance.Row.Options.UseFont = True
        Me.GVAviso.Appearance.Row.Options.UseForeColor = True
        Me.GVAviso.Appearance.RowSeparator.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVAviso.Appearance.SelectedRow.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVAviso.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVAviso.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVAviso.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVAviso.Appearance.SelectedRow.Options.UseFont = True
        Me.GVAviso.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVAviso.Appearance.VertLine.BackColor = System.Drawing.Color.Transparent
        Me.GVAviso.Appearance.VertLine.Options.UseBackColor = True
        Me.GVAviso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVAviso.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GVAviso.GridControl = Me.GCAviso
        Me.GVAviso.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GVAviso.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVAviso.Name = "GVAviso"
        Me.GVAviso.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVAviso.OptionsBehavior.Editable = False
        Me.GVAviso.OptionsCustomization.AllowFilter = False
        Me.GVAviso.OptionsMenu.EnableColumnMenu = False
        Me.GVAviso.OptionsMenu.EnableFooterMenu = False
        Me.GVAviso.OptionsMenu.EnableGroupPanelMenu = False
        Me.GVAviso.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVAviso.OptionsPrint.AutoWidth = False
        Me.GVAviso.OptionsPrint.ExpandAllGroups = False
        Me.GVAviso.OptionsPrint.PrintDetails = True
        Me.GVAviso.OptionsPrint.PrintFilterInfo = True
        Me.GVAviso.OptionsPrint.UsePrintStyles = True
        Me.GVAviso.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVAviso.OptionsSelection.MultiSelect = True
        Me.GVAviso.OptionsView.ColumnAutoWidth = False
        Me.GVAviso.OptionsView.EnableAppearanceEvenRow = True
        Me.GVAviso.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVAviso.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVAviso.OptionsView.ShowColumnHeaders = False
        Me.GVAviso.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowNever
        Me.GVAviso.OptionsView.ShowGroupedColumns = True
        Me.GVAviso.OptionsView.ShowGroupPanel = False
        Me.GVAviso.OptionsView.ShowIndicator = False
        Me.GVAviso.PaintStyleName = "MixedXP"
        Me.GVAviso.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GVAviso.ViewCaption = "Personal"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCAviso
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'frmTabla
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(998, 758)
        Me.ControlBox = False
        Me.Controls.Add(Me.GCAviso)
        Me.Controls.Add(Me.GC)
        Me.Controls.Add(Me.mnuImprimir)
        Me.Controls.Add(Me.mnuHerramientas)
        Me.Controls.Add(Me.TlbTabla)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTabla"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTabla"
        Me.CmBtnHerramientas.ResumeLayout(False)
        CType(Me.mnuHerramientas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuHerramientas.ResumeLayout(False)
        CType(Me.mnuImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuImprimir.ResumeLayout(False)
        Me.CmTDBGrid.ResumeLayout(False)
        Me.CmTBtnAvisos.ResumeLayout(False)
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.GC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCAviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVAviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents mnuHerramientas As Janus.Windows.EditControls.UIGroupBox
    Protected WithEvents btnExcel As System.Windows.Forms.Button
    Protected WithEvents btnPdf As System.Windows.Forms.Button
    Protected WithEvents btnWord As System.Windows.Forms.Button
    Protected WithEvents mnuImprimir As Janus.Windows.EditControls.UIGroupBox
    Protected WithEvents btnImpGrid As System.Windows.Forms.Button
    Protected WithEvents CmBtnHerramientas As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents ExportarAExcelTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ImprimirEnWordTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents GenerarPDFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VistaPreviaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents CmTDBGrid As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents ConfigurarStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerOcultarColumnasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents CmBtnImprimir As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CmTBtnAvisos As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestionTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VISTAGRIDTSTRIPMITEM As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents btnAvisos As System.Windows.Forms.Button
    Protected WithEvents btnActualizar As System.Windows.Forms.Button
    Protected WithEvents btnBusqueda As System.Windows.Forms.Button
    Protected WithEvents btnImprimir As System.Windows.Forms.Button
    Protected WithEvents btnHerramientas As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbTabla As Janus.Windows.EditControls.UIGroupBox
    Public WithEvents GC As DevExpress.XtraGrid.GridControl
    Public WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents DiseñosTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstadisticaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents GCAviso As DevExpress.XtraGrid.GridControl
    Public WithEvents GVAviso As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents EstilosTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResaltarFilasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CambiarAparienciaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CARGARAPARIENCIATSTRIPMITEM As System.Windows.Forms.ToolStripMenuItem
End Class
