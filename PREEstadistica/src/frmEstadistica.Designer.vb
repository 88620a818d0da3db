<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstadistica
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
        Me.components = New System.ComponentModel.Container
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadistica))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnVerConfiguracion = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnVerDatos = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnImprimirCuadricula = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCargarDiseño = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnGuardarDiseño = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.cmbOrientacion = New CLPComboBox.ComboBoxEx
        Me.cmbCamposSumatorio = New CLPComboBox.ComboBoxEx
        Me.lblTipoSum2 = New System.Windows.Forms.Label
        Me.lblTipoSum1 = New System.Windows.Forms.Label
        Me.lblTipoSum3 = New System.Windows.Forms.Label
        Me.cmbTipoSumatorio = New CLPComboBox.ComboBoxEx
        Me.cmbTipoDiagrama = New CLPComboBox.ComboBoxEx
        Me.cmbAgrupFecha = New CLPComboBox.ComboBoxEx
        Me.cmbCamposFecha = New CLPComboBox.ComboBoxEx
        Me.lblFechas3 = New System.Windows.Forms.Label
        Me.lblFechas1 = New System.Windows.Forms.Label
        Me.lblFechas2 = New System.Windows.Forms.Label
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.labelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.chkVerEtiquetas = New DevExpress.XtraEditors.CheckEdit
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectSumatorio = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectFechas = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.PV = New DevExpress.XtraPivotGrid.PivotGridControl
        Me.chartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.CMTbtnImprimirCuadricula = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VistaPreviaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.EXCELTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PDFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WORDTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.EXCELGrafico = New System.Windows.Forms.ToolStripMenuItem
        Me.PDFGrafico = New System.Windows.Forms.ToolStripMenuItem
        Me.IMAGENGrafico = New System.Windows.Forms.ToolStripMenuItem
        Me.JPEGTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BMPTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TIFFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PNGTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GIFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMFTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EXITTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CMTBtnCargarDiseño = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnVerConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnVerDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCargarDiseño, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnGuardarDiseño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.chkVerEtiquetas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMTbtnImprimirCuadricula.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1077, 652)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnVerConfiguracion)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnVerDatos)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnImprimirCuadricula)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCargarDiseño)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnGuardarDiseño)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(16, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(1077, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 17
        '
        'TBtnVerConfiguracion
        '
        Me.TBtnVerConfiguracion.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnVerConfiguracion.Location = New System.Drawing.Point(411, 2)
        Me.TBtnVerConfiguracion.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnVerConfiguracion.Name = "TBtnVerConfiguracion"
        Me.TBtnVerConfiguracion.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnVerConfiguracion.Size = New System.Drawing.Size(135, 21)
        Me.TBtnVerConfiguracion.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnVerConfiguracion.StateCommon.Back.Image = CType(resources.GetObject("TBtnVerConfiguracion.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnVerConfiguracion.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnVerConfiguracion.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnVerConfiguracion.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StateNormal.Back.Image = CType(resources.GetObject("TBtnVerConfiguracion.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnVerConfiguracion.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerConfiguracion.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnVerConfiguracion.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnVerConfiguracion.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnVerConfiguracion.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerConfiguracion.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnVerConfiguracion.StatePressed.Back.Image = CType(resources.GetObject("TBtnVerConfiguracion.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnVerConfiguracion.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerConfiguracion.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnVerConfiguracion.StateTracking.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerConfiguracion.TabIndex = 10
        Me.TBtnVerConfiguracion.Text = "Ocultar Configuración"
        Me.TBtnVerConfiguracion.Values.ExtraText = ""
        Me.TBtnVerConfiguracion.Values.Image = Nothing
        Me.TBtnVerConfiguracion.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnVerConfiguracion.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnVerConfiguracion.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnVerConfiguracion.Values.Text = "Ocultar Configuración"
        '
        'TBtnVerDatos
        '
        Me.TBtnVerDatos.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnVerDatos.Location = New System.Drawing.Point(316, 2)
        Me.TBtnVerDatos.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnVerDatos.Name = "TBtnVerDatos"
        Me.TBtnVerDatos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnVerDatos.Size = New System.Drawing.Size(93, 21)
        Me.TBtnVerDatos.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnVerDatos.StateCommon.Back.Image = CType(resources.GetObject("TBtnVerDatos.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnVerDatos.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnVerDatos.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnVerDatos.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StateNormal.Back.Image = CType(resources.GetObject("TBtnVerDatos.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnVerDatos.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerDatos.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnVerDatos.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnVerDatos.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnVerDatos.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnVerDatos.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnVerDatos.StatePressed.Back.Image = CType(resources.GetObject("TBtnVerDatos.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnVerDatos.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerDatos.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnVerDatos.StateTracking.Back.Image = CType(resources.GetObject("TBtnVerDatos.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnVerDatos.StateTracking.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnVerDatos.TabIndex = 10
        Me.TBtnVerDatos.Text = "Ocultar Datos"
        Me.TBtnVerDatos.Values.ExtraText = ""
        Me.TBtnVerDatos.Values.Image = Nothing
        Me.TBtnVerDatos.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnVerDatos.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnVerDatos.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnVerDatos.Values.Text = "Ocultar Datos"
        '
        'TBtnImprimirCuadricula
        '
        Me.TBtnImprimirCuadricula.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnImprimirCuadricula.Location = New System.Drawing.Point(215, 2)
        Me.TBtnImprimirCuadricula.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnImprimirCuadricula.Name = "TBtnImprimirCuadricula"
        Me.TBtnImprimirCuadricula.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnImprimirCuadricula.Size = New System.Drawing.Size(99, 21)
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnImprimirCuadricula.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimirCuadricula.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.TabIndex = 10
        Me.TBtnImprimirCuadricula.Text = "Herramientas"
        Me.TBtnImprimirCuadricula.Values.ExtraText = ""
        Me.TBtnImprimirCuadricula.Values.Image = Nothing
        Me.TBtnImprimirCuadricula.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnImprimirCuadricula.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnImprimirCuadricula.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnImprimirCuadricula.Values.Text = "Herramientas"
        '
        'TBtnCargarDiseño
        '
        Me.TBtnCargarDiseño.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCargarDiseño.Location = New System.Drawing.Point(111, 2)
        Me.TBtnCargarDiseño.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCargarDiseño.Name = "TBtnCargarDiseño"
        Me.TBtnCargarDiseño.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCargarDiseño.Size = New System.Drawing.Size(102, 21)
        Me.TBtnCargarDiseño.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StateCommon.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarDiseño.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarDiseño.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarDiseño.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarDiseño.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StateNormal.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarDiseño.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarDiseño.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarDiseño.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarDiseño.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarDiseño.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarDiseño.StatePressed.Back.Image = CType(resources.GetObject("TBtnCargarDiseño.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarDiseño.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarDiseño.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarDiseño.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCargarDiseño.TabIndex = 8
        Me.TBtnCargarDiseño.Text = "Cargar Diseño"
        Me.TBtnCargarDiseño.Values.ExtraText = ""
        Me.TBtnCargarDiseño.Values.Image = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnCargarDiseño.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnCargarDiseño.Values.Text = "Cargar Diseño"
        '
        'TBtnGuardarDiseño
        '
        Me.TBtnGuardarDiseño.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnGuardarDiseño.Location = New System.Drawing.Point(7, 2)
        Me.TBtnGuardarDiseño.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnGuardarDiseño.Name = "TBtnGuardarDiseño"
        Me.TBtnGuardarDiseño.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnGuardarDiseño.Size = New System.Drawing.Size(102, 21)
        Me.TBtnGuardarDiseño.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardarDiseño.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardarDiseño.StateCommon.Back.Image = CType(resources.GetObject("TBtnGuardarDiseño.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardarDiseño.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnGuardarDiseño.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnGuardarDiseño.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardarDiseño.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardarDiseño.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardarDiseño.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardarDiseño.StateNormal.Back.Image = CType(resources.GetObject("TBtnGuardarDiseño.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardarDiseño.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnGuardarDiseño.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnGuardarDiseño.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnGuardarDiseño.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnGuardarDiseño.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnGuardarDiseño.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardarDiseño.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardarDiseño.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnGuardarDiseño.StatePressed.Back.Image = CType(resources.GetObject("TBtnGuardarDiseño.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardarDiseño.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnGuardarDiseño.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnGuardarDiseño.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnGuardarDiseño.TabIndex = 7
        Me.TBtnGuardarDiseño.Text = "Guardar Diseño"
        Me.TBtnGuardarDiseño.Values.ExtraText = ""
        Me.TBtnGuardarDiseño.Values.Image = Nothing
        Me.TBtnGuardarDiseño.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.TBtnGuardarDiseño.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.TBtnGuardarDiseño.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.TBtnGuardarDiseño.Values.Text = "Guardar Diseño"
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
        Me.SplitContainer2.Panel1MinSize = 0
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.chartControl1)
        Me.SplitContainer2.Panel2MinSize = 0
        Me.SplitContainer2.Size = New System.Drawing.Size(1077, 623)
        Me.SplitContainer2.SplitterDistance = 350
        Me.SplitContainer2.TabIndex = 0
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbOrientacion)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbCamposSumatorio)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblTipoSum2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblTipoSum1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblTipoSum3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbTipoSumatorio)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbTipoDiagrama)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbAgrupFecha)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbCamposFecha)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFechas3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFechas1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblFechas2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.labelControl1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.labelControl2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.chkVerEtiquetas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.SplitContainer3.Panel1MinSize = 0
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.PV)
        Me.SplitContainer3.Panel2MinSize = 0
        Me.SplitContainer3.Size = New System.Drawing.Size(1077, 350)
        Me.SplitContainer3.SplitterDistance = 87
        Me.SplitContainer3.TabIndex = 0
        '
        'cmbOrientacion
        '
        Me.cmbOrientacion.BackColor = System.Drawing.Color.White
        Me.cmbOrientacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbOrientacion.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbOrientacion.CbBuscarPosicion = 0
        Me.cmbOrientacion.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbOrientacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbOrientacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbOrientacion.ForeColor = System.Drawing.Color.Black
        Me.cmbOrientacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbOrientacion.FormattingEnabled = True
        Me.cmbOrientacion.Items.AddRange(New Object() {"Horizontal", "Vertical"})
        Me.cmbOrientacion.Location = New System.Drawing.Point(98, 13)
        Me.cmbOrientacion.Name = "cmbOrientacion"
        Me.cmbOrientacion.Size = New System.Drawing.Size(205, 21)
        Me.cmbOrientacion.TabIndex = 29
        Me.cmbOrientacion.Tag = "11"
        '
        'cmbCamposSumatorio
        '
        Me.cmbCamposSumatorio.BackColor = System.Drawing.Color.White
        Me.cmbCamposSumatorio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbCamposSumatorio.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbCamposSumatorio.CbBuscarPosicion = 0
        Me.cmbCamposSumatorio.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbCamposSumatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCamposSumatorio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbCamposSumatorio.ForeColor = System.Drawing.Color.Black
        Me.cmbCamposSumatorio.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbCamposSumatorio.FormattingEnabled = True
        Me.cmbCamposSumatorio.Location = New System.Drawing.Point(675, 47)
        Me.cmbCamposSumatorio.Name = "cmbCamposSumatorio"
        Me.cmbCamposSumatorio.Size = New System.Drawing.Size(127, 21)
        Me.cmbCamposSumatorio.TabIndex = 28
        Me.cmbCamposSumatorio.Tag = "11"
        Me.cmbCamposSumatorio.Visible = False
        '
        'lblTipoSum2
        '
        Me.lblTipoSum2.AutoSize = True
        Me.lblTipoSum2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSum2.Location = New System.Drawing.Point(671, 32)
        Me.lblTipoSum2.Name = "lblTipoSum2"
        Me.lblTipoSum2.Size = New System.Drawing.Size(131, 13)
        Me.lblTipoSum2.TabIndex = 27
        Me.lblTipoSum2.Text = "Seleccione el Campo : "
        Me.lblTipoSum2.Visible = False
        '
        'lblTipoSum1
        '
        Me.lblTipoSum1.AutoSize = True
        Me.lblTipoSum1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSum1.Location = New System.Drawing.Point(715, 15)
        Me.lblTipoSum1.Name = "lblTipoSum1"
        Me.lblTipoSum1.Size = New System.Drawing.Size(242, 13)
        Me.lblTipoSum1.TabIndex = 23
        Me.lblTipoSum1.Text = "Especifique por cada columna el Resumen"
        Me.lblTipoSum1.Visible = False
        '
        'lblTipoSum3
        '
        Me.lblTipoSum3.AutoSize = True
        Me.lblTipoSum3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSum3.Location = New System.Drawing.Point(808, 31)
        Me.lblTipoSum3.Name = "lblTipoSum3"
        Me.lblTipoSum3.Size = New System.Drawing.Size(123, 13)
        Me.lblTipoSum3.TabIndex = 23
        Me.lblTipoSum3.Text = "Seleccione Resumen"
        Me.lblTipoSum3.Visible = False
        '
        'cmbTipoSumatorio
        '
        Me.cmbTipoSumatorio.BackColor = System.Drawing.Color.White
        Me.cmbTipoSumatorio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoSumatorio.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbTipoSumatorio.CbBuscarPosicion = 0
        Me.cmbTipoSumatorio.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbTipoSumatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoSumatorio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoSumatorio.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoSumatorio.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoSumatorio.FormattingEnabled = True
        Me.cmbTipoSumatorio.Location = New System.Drawing.Point(807, 47)
        Me.cmbTipoSumatorio.Name = "cmbTipoSumatorio"
        Me.cmbTipoSumatorio.Size = New System.Drawing.Size(205, 21)
        Me.cmbTipoSumatorio.TabIndex = 26
        Me.cmbTipoSumatorio.Tag = "11"
        Me.cmbTipoSumatorio.Visible = False
        '
        'cmbTipoDiagrama
        '
        Me.cmbTipoDiagrama.BackColor = System.Drawing.Color.White
        Me.cmbTipoDiagrama.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoDiagrama.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbTipoDiagrama.CbBuscarPosicion = 0
        Me.cmbTipoDiagrama.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbTipoDiagrama.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoDiagrama.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoDiagrama.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoDiagrama.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoDiagrama.FormattingEnabled = True
        Me.cmbTipoDiagrama.Location = New System.Drawing.Point(98, 38)
        Me.cmbTipoDiagrama.Name = "cmbTipoDiagrama"
        Me.cmbTipoDiagrama.Size = New System.Drawing.Size(205, 21)
        Me.cmbTipoDiagrama.TabIndex = 26
        Me.cmbTipoDiagrama.Tag = "11"
        '
        'cmbAgrupFecha
        '
        Me.cmbAgrupFecha.BackColor = System.Drawing.Color.White
        Me.cmbAgrupFecha.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbAgrupFecha.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbAgrupFecha.CbBuscarPosicion = 0
        Me.cmbAgrupFecha.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbAgrupFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAgrupFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbAgrupFecha.ForeColor = System.Drawing.Color.Black
        Me.cmbAgrupFecha.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbAgrupFecha.FormattingEnabled = True
        Me.cmbAgrupFecha.Location = New System.Drawing.Point(452, 47)
        Me.cmbAgrupFecha.Name = "cmbAgrupFecha"
        Me.cmbAgrupFecha.Size = New System.Drawing.Size(205, 21)
        Me.cmbAgrupFecha.TabIndex = 26
        Me.cmbAgrupFecha.Tag = "11"
        '
        'cmbCamposFecha
        '
        Me.cmbCamposFecha.BackColor = System.Drawing.Color.White
        Me.cmbCamposFecha.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbCamposFecha.CbBuscarEntidad = "tipagruparprecli"
        Me.cmbCamposFecha.CbBuscarPosicion = 0
        Me.cmbCamposFecha.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.normal
        Me.cmbCamposFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCamposFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbCamposFecha.ForeColor = System.Drawing.Color.Black
        Me.cmbCamposFecha.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbCamposFecha.FormattingEnabled = True
        Me.cmbCamposFecha.Location = New System.Drawing.Point(319, 47)
        Me.cmbCamposFecha.Name = "cmbCamposFecha"
        Me.cmbCamposFecha.Size = New System.Drawing.Size(127, 21)
        Me.cmbCamposFecha.TabIndex = 26
        Me.cmbCamposFecha.Tag = "11"
        '
        'lblFechas3
        '
        Me.lblFechas3.AutoSize = True
        Me.lblFechas3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechas3.Location = New System.Drawing.Point(449, 31)
        Me.lblFechas3.Name = "lblFechas3"
        Me.lblFechas3.Size = New System.Drawing.Size(208, 13)
        Me.lblFechas3.TabIndex = 23
        Me.lblFechas3.Text = "Seleccione el Tipo de Agrupamiento"
        '
        'lblFechas1
        '
        Me.lblFechas1.AutoSize = True
        Me.lblFechas1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechas1.Location = New System.Drawing.Point(316, 16)
        Me.lblFechas1.Name = "lblFechas1"
        Me.lblFechas1.Size = New System.Drawing.Size(325, 13)
        Me.lblFechas1.TabIndex = 22
        Me.lblFechas1.Text = "Agrupacion de los datos en Base a la Fecha Seleccionada"
        '
        'lblFechas2
        '
        Me.lblFechas2.AutoSize = True
        Me.lblFechas2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechas2.Location = New System.Drawing.Point(315, 32)
        Me.lblFechas2.Name = "lblFechas2"
        Me.lblFechas2.Size = New System.Drawing.Size(131, 13)
        Me.lblFechas2.TabIndex = 25
        Me.lblFechas2.Text = "Seleccione el Campo : "
        '
        'labelControl1
        '
        Me.labelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.labelControl1.Appearance.Options.UseFont = True
        Me.labelControl1.Location = New System.Drawing.Point(27, 15)
        Me.labelControl1.Name = "labelControl1"
        Me.labelControl1.Size = New System.Drawing.Size(65, 13)
        Me.labelControl1.TabIndex = 14
        Me.labelControl1.Text = "Orientación"
        '
        'labelControl2
        '
        Me.labelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.labelControl2.Appearance.Options.UseFont = True
        Me.labelControl2.Location = New System.Drawing.Point(10, 41)
        Me.labelControl2.Name = "labelControl2"
        Me.labelControl2.Size = New System.Drawing.Size(82, 13)
        Me.labelControl2.TabIndex = 16
        Me.labelControl2.Text = "Tipo Diagrama"
        '
        'chkVerEtiquetas
        '
        Me.chkVerEtiquetas.Location = New System.Drawing.Point(96, 64)
        Me.chkVerEtiquetas.Name = "chkVerEtiquetas"
        Me.chkVerEtiquetas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkVerEtiquetas.Properties.Appearance.Options.UseFont = True
        Me.chkVerEtiquetas.Properties.Caption = "Ver Etiquetas con Valores"
        Me.chkVerEtiquetas.Size = New System.Drawing.Size(188, 19)
        Me.chkVerEtiquetas.TabIndex = 18
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectSumatorio, Me.RectFechas})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1077, 87)
        Me.ShapeContainer1.TabIndex = 19
        Me.ShapeContainer1.TabStop = False
        '
        'RectSumatorio
        '
        Me.RectSumatorio.Location = New System.Drawing.Point(666, 10)
        Me.RectSumatorio.Name = "RectangleShape1"
        Me.RectSumatorio.Size = New System.Drawing.Size(352, 63)
        Me.RectSumatorio.Visible = False
        '
        'RectFechas
        '
        Me.RectFechas.Location = New System.Drawing.Point(310, 11)
        Me.RectFechas.Name = "RectangleShape1"
        Me.RectFechas.Size = New System.Drawing.Size(350, 63)
        '
        'PV
        '
        Me.PV.Appearance.Cell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.Cell.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.PV.Appearance.Cell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.Cell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.Cell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.Cell.Options.UseBackColor = True
        Me.PV.Appearance.Cell.Options.UseFont = True
        Me.PV.Appearance.Cell.Options.UseForeColor = True
        Me.PV.Appearance.ColumnHeaderArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.ColumnHeaderArea.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.ColumnHeaderArea.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.ColumnHeaderArea.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.ColumnHeaderArea.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.ColumnHeaderArea.Options.UseBackColor = True
        Me.PV.Appearance.ColumnHeaderArea.Options.UseFont = True
        Me.PV.Appearance.ColumnHeaderArea.Options.UseForeColor = True
        Me.PV.Appearance.CustomTotalCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.CustomTotalCell.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.CustomTotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.CustomTotalCell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.CustomTotalCell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.CustomTotalCell.Options.UseBackColor = True
        Me.PV.Appearance.CustomTotalCell.Options.UseFont = True
        Me.PV.Appearance.CustomTotalCell.Options.UseForeColor = True
        Me.PV.Appearance.DataHeaderArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.DataHeaderArea.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.DataHeaderArea.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.DataHeaderArea.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.DataHeaderArea.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.DataHeaderArea.Options.UseBackColor = True
        Me.PV.Appearance.DataHeaderArea.Options.UseFont = True
        Me.PV.Appearance.DataHeaderArea.Options.UseForeColor = True
        Me.PV.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.Empty.BackColor2 = System.Drawing.Color.AliceBlue
        Me.PV.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.Empty.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.Empty.Options.UseBackColor = True
        Me.PV.Appearance.Empty.Options.UseFont = True
        Me.PV.Appearance.Empty.Options.UseForeColor = True
        Me.PV.Appearance.ExpandButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.ExpandButton.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.ExpandButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.ExpandButton.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.ExpandButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.ExpandButton.Options.UseBackColor = True
        Me.PV.Appearance.ExpandButton.Options.UseFont = True
        Me.PV.Appearance.ExpandButton.Options.UseForeColor = True
        Me.PV.Appearance.FieldHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FieldHeader.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FieldHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FieldHeader.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FieldHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FieldHeader.Options.UseBackColor = True
        Me.PV.Appearance.FieldHeader.Options.UseFont = True
        Me.PV.Appearance.FieldHeader.Options.UseForeColor = True
        Me.PV.Appearance.FieldValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FieldValue.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FieldValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FieldValue.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FieldValue.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FieldValue.Options.UseBackColor = True
        Me.PV.Appearance.FieldValue.Options.UseFont = True
        Me.PV.Appearance.FieldValue.Options.UseForeColor = True
        Me.PV.Appearance.FieldValueGrandTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FieldValueGrandTotal.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FieldValueGrandTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FieldValueGrandTotal.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FieldValueGrandTotal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FieldValueGrandTotal.Options.UseBackColor = True
        Me.PV.Appearance.FieldValueGrandTotal.Options.UseFont = True
        Me.PV.Appearance.FieldValueGrandTotal.Options.UseForeColor = True
        Me.PV.Appearance.FieldValueTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FieldValueTotal.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FieldValueTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FieldValueTotal.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FieldValueTotal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FieldValueTotal.Options.UseBackColor = True
        Me.PV.Appearance.FieldValueTotal.Options.UseFont = True
        Me.PV.Appearance.FieldValueTotal.Options.UseForeColor = True
        Me.PV.Appearance.FilterHeaderArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FilterHeaderArea.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FilterHeaderArea.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FilterHeaderArea.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FilterHeaderArea.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FilterHeaderArea.Options.UseBackColor = True
        Me.PV.Appearance.FilterHeaderArea.Options.UseFont = True
        Me.PV.Appearance.FilterHeaderArea.Options.UseForeColor = True
        Me.PV.Appearance.FilterSeparator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FilterSeparator.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FilterSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FilterSeparator.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FilterSeparator.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FilterSeparator.Options.UseBackColor = True
        Me.PV.Appearance.FilterSeparator.Options.UseFont = True
        Me.PV.Appearance.FilterSeparator.Options.UseForeColor = True
        Me.PV.Appearance.FocusedCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.FocusedCell.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.FocusedCell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.FocusedCell.Options.UseBackColor = True
        Me.PV.Appearance.FocusedCell.Options.UseFont = True
        Me.PV.Appearance.FocusedCell.Options.UseForeColor = True
        Me.PV.Appearance.GrandTotalCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.GrandTotalCell.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.GrandTotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.GrandTotalCell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.GrandTotalCell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.GrandTotalCell.Options.UseBackColor = True
        Me.PV.Appearance.GrandTotalCell.Options.UseFont = True
        Me.PV.Appearance.GrandTotalCell.Options.UseForeColor = True
        Me.PV.Appearance.HeaderArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.HeaderArea.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.HeaderArea.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.HeaderArea.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.HeaderArea.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.HeaderArea.Options.UseBackColor = True
        Me.PV.Appearance.HeaderArea.Options.UseFont = True
        Me.PV.Appearance.HeaderArea.Options.UseForeColor = True
        Me.PV.Appearance.HeaderFilterButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.HeaderFilterButton.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.HeaderFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.HeaderFilterButton.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.HeaderFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.HeaderFilterButton.Options.UseBackColor = True
        Me.PV.Appearance.HeaderFilterButton.Options.UseFont = True
        Me.PV.Appearance.HeaderFilterButton.Options.UseForeColor = True
        Me.PV.Appearance.HeaderFilterButtonActive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.HeaderFilterButtonActive.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.HeaderFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.HeaderFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.HeaderFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.HeaderFilterButtonActive.Options.UseBackColor = True
        Me.PV.Appearance.HeaderFilterButtonActive.Options.UseFont = True
        Me.PV.Appearance.HeaderFilterButtonActive.Options.UseForeColor = True
        Me.PV.Appearance.HeaderGroupLine.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.HeaderGroupLine.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.HeaderGroupLine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.HeaderGroupLine.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.HeaderGroupLine.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.HeaderGroupLine.Options.UseBackColor = True
        Me.PV.Appearance.HeaderGroupLine.Options.UseFont = True
        Me.PV.Appearance.HeaderGroupLine.Options.UseForeColor = True
        Me.PV.Appearance.Lines.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.Lines.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.Lines.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.Lines.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.Lines.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.Lines.Options.UseBackColor = True
        Me.PV.Appearance.Lines.Options.UseFont = True
        Me.PV.Appearance.Lines.Options.UseForeColor = True
        Me.PV.Appearance.RowHeaderArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.RowHeaderArea.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.RowHeaderArea.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.RowHeaderArea.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.RowHeaderArea.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.RowHeaderArea.Options.UseBackColor = True
        Me.PV.Appearance.RowHeaderArea.Options.UseFont = True
        Me.PV.Appearance.RowHeaderArea.Options.UseForeColor = True
        Me.PV.Appearance.SelectedCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.SelectedCell.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.SelectedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.SelectedCell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.SelectedCell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.SelectedCell.Options.UseBackColor = True
        Me.PV.Appearance.SelectedCell.Options.UseFont = True
        Me.PV.Appearance.SelectedCell.Options.UseForeColor = True
        Me.PV.Appearance.TotalCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PV.Appearance.TotalCell.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.PV.Appearance.TotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV.Appearance.TotalCell.ForeColor = System.Drawing.Color.Black
        Me.PV.Appearance.TotalCell.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PV.Appearance.TotalCell.Options.UseBackColor = True
        Me.PV.Appearance.TotalCell.Options.UseFont = True
        Me.PV.Appearance.TotalCell.Options.UseForeColor = True
        Me.PV.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.PV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PV.Cursor = System.Windows.Forms.Cursors.Default
        Me.PV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PV.Location = New System.Drawing.Point(0, 0)
        Me.PV.LookAndFeel.SkinName = "iMaginary"
        Me.PV.Name = "PV"
        Me.PV.OptionsLayout.StoreAllOptions = True
        Me.PV.OptionsLayout.StoreAppearance = True
        Me.PV.OptionsView.ShowCustomTotalsForSingleValues = True
        Me.PV.OptionsView.ShowHorzLines = False
        Me.PV.OptionsView.ShowTotalsForSingleValues = True
        Me.PV.Size = New System.Drawing.Size(1077, 259)
        Me.PV.TabIndex = 2
        '
        'chartControl1
        '
        Me.chartControl1.AppearanceName = "Northern Lights"
        Me.chartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chartControl1.Location = New System.Drawing.Point(0, 0)
        Me.chartControl1.Name = "chartControl1"
        Me.chartControl1.PaletteName = "Pastel Kit"
        Me.chartControl1.RuntimeHitTesting = False
        Me.chartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        PointSeriesLabel1.Visible = False
        Me.chartControl1.SeriesTemplate.Label = PointSeriesLabel1
        Me.chartControl1.SeriesTemplate.View = LineSeriesView1
        Me.chartControl1.Size = New System.Drawing.Size(1077, 269)
        Me.chartControl1.TabIndex = 6
        '
        'CMTbtnImprimirCuadricula
        '
        Me.CMTbtnImprimirCuadricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMTbtnImprimirCuadricula.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VistaPreviaTStripMItem, Me.ToolStripSeparator2, Me.EXCELTStripMItem, Me.PDFTStripMItem, Me.WORDTStripMItem, Me.ToolStripSeparator3, Me.EXCELGrafico, Me.PDFGrafico, Me.IMAGENGrafico})
        Me.CMTbtnImprimirCuadricula.Name = "CMTbtnImprimirCuadricula"
        Me.CMTbtnImprimirCuadricula.Size = New System.Drawing.Size(201, 170)
        '
        'VistaPreviaTStripMItem
        '
        Me.VistaPreviaTStripMItem.Image = CType(resources.GetObject("VistaPreviaTStripMItem.Image"), System.Drawing.Image)
        Me.VistaPreviaTStripMItem.Name = "VistaPreviaTStripMItem"
        Me.VistaPreviaTStripMItem.Size = New System.Drawing.Size(200, 22)
        Me.VistaPreviaTStripMItem.Text = "Vista Previa"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'EXCELTStripMItem
        '
        Me.EXCELTStripMItem.Image = CType(resources.GetObject("EXCELTStripMItem.Image"), System.Drawing.Image)
        Me.EXCELTStripMItem.Name = "EXCELTStripMItem"
        Me.EXCELTStripMItem.Size = New System.Drawing.Size(200, 22)
        Me.EXCELTStripMItem.Text = "Exportar a Excel Datos"
        Me.EXCELTStripMItem.ToolTipText = "Exportar a Excel"
        '
        'PDFTStripMItem
        '
        Me.PDFTStripMItem.Image = CType(resources.GetObject("PDFTStripMItem.Image"), System.Drawing.Image)
        Me.PDFTStripMItem.Name = "PDFTStripMItem"
        Me.PDFTStripMItem.Size = New System.Drawing.Size(200, 22)
        Me.PDFTStripMItem.Text = "Exportar a PDF Datos"
        Me.PDFTStripMItem.ToolTipText = "Exportar a PDF"
        '
        'WORDTStripMItem
        '
        Me.WORDTStripMItem.Image = CType(resources.GetObject("WORDTStripMItem.Image"), System.Drawing.Image)
        Me.WORDTStripMItem.Name = "WORDTStripMItem"
        Me.WORDTStripMItem.Size = New System.Drawing.Size(200, 22)
        Me.WORDTStripMItem.Text = "Exportar a Word Datos"
        Me.WORDTStripMItem.ToolTipText = "Exportar a Word"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(197, 6)
        '
        'EXCELGrafico
        '
        Me.EXCELGrafico.Image = CType(resources.GetObject("EXCELGrafico.Image"), System.Drawing.Image)
        Me.EXCELGrafico.Name = "EXCELGrafico"
        Me.EXCELGrafico.Size = New System.Drawing.Size(200, 22)
        Me.EXCELGrafico.Text = "Exportar a Excel Grafico"
        Me.EXCELGrafico.ToolTipText = "Exportar a Excel"
        '
        'PDFGrafico
        '
        Me.PDFGrafico.Image = CType(resources.GetObject("PDFGrafico.Image"), System.Drawing.Image)
        Me.PDFGrafico.Name = "PDFGrafico"
        Me.PDFGrafico.Size = New System.Drawing.Size(200, 22)
        Me.PDFGrafico.Text = "Exportar a PDF Grafico"
        Me.PDFGrafico.ToolTipText = "Exportar a PDF"
        '
        'IMAGENGrafico
        '
        Me.IMAGENGrafico.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JPEGTStripMItem, Me.BMPTStripMItem, Me.TIFFTStripMItem, Me.PNGTStripMItem, Me.GIFTStripMItem, Me.EMFTStripMItem, Me.EXITTStripMItem})
        Me.IMAGENGrafico.Image = CType(resources.GetObject("IMAGENGrafico.Image"), System.Drawing.Image)
        Me.IMAGENGrafico.Name = "IMAGENGrafico"
        Me.IMAGENGrafico.Size = New System.Drawing.Size(200, 22)
        Me.IMAGENGrafico.Text = "Exportar a Imagen Gráfico"
        '
        'JPEGTStripMItem
        '
        Me.JPEGTStripMItem.Image = CType(resources.GetObject("JPEGTStripMItem.Image"), System.Drawing.Image)
        Me.JPEGTStripMItem.Name = "JPEGTStripMItem"
        Me.JPEGTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.JPEGTStripMItem.Text = "Jpeg"
        '
        'BMPTStripMItem
        '
        Me.BMPTStripMItem.Image = CType(resources.GetObject("BMPTStripMItem.Image"), System.Drawing.Image)
        Me.BMPTStripMItem.Name = "BMPTStripMItem"
        Me.BMPTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.BMPTStripMItem.Text = "Bmp"
        '
        'TIFFTStripMItem
        '
        Me.TIFFTStripMItem.Image = CType(resources.GetObject("TIFFTStripMItem.Image"), System.Drawing.Image)
        Me.TIFFTStripMItem.Name = "TIFFTStripMItem"
        Me.TIFFTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.TIFFTStripMItem.Text = "Tiff"
        '
        'PNGTStripMItem
        '
        Me.PNGTStripMItem.Image = CType(resources.GetObject("PNGTStripMItem.Image"), System.Drawing.Image)
        Me.PNGTStripMItem.Name = "PNGTStripMItem"
        Me.PNGTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.PNGTStripMItem.Text = "Png"
        '
        'GIFTStripMItem
        '
        Me.GIFTStripMItem.Image = CType(resources.GetObject("GIFTStripMItem.Image"), System.Drawing.Image)
        Me.GIFTStripMItem.Name = "GIFTStripMItem"
        Me.GIFTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.GIFTStripMItem.Text = "Gif"
        '
        'EMFTStripMItem
        '
        Me.EMFTStripMItem.Image = CType(resources.GetObject("EMFTStripMItem.Image"), System.Drawing.Image)
        Me.EMFTStripMItem.Name = "EMFTStripMItem"
        Me.EMFTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.EMFTStripMItem.Text = "Emf"
        '
        'EXITTStripMItem
        '
        Me.EXITTStripMItem.Image = CType(resources.GetObject("EXITTStripMItem.Image"), System.Drawing.Image)
        Me.EXITTStripMItem.Name = "EXITTStripMItem"
        Me.EXITTStripMItem.Size = New System.Drawing.Size(100, 22)
        Me.EXITTStripMItem.Text = "Exif"
        '
        'CMTBtnCargarDiseño
        '
        Me.CMTBtnCargarDiseño.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMTBtnCargarDiseño.Name = "CMTbtnImprimirCuadricula"
        Me.CMTBtnCargarDiseño.Size = New System.Drawing.Size(61, 4)
        '
        'frmEstadistica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1077, 652)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEstadisticaAdvGrid"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmEstadisticaAdvGrid"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnVerConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnVerDatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCargarDiseño, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnGuardarDiseño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.chkVerEtiquetas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMTbtnImprimirCuadricula.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Public WithEvents TBtnVerDatos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents TBtnImprimirCuadricula As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCargarDiseño As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnGuardarDiseño As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Private WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents labelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents chkVerEtiquetas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectFechas As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents cmbCamposFecha As CLPComboBox.ComboBoxEx
    Private WithEvents lblFechas3 As System.Windows.Forms.Label
    Private WithEvents lblFechas1 As System.Windows.Forms.Label
    Private WithEvents lblFechas2 As System.Windows.Forms.Label
    Friend WithEvents PV As DevExpress.XtraPivotGrid.PivotGridControl
    Private WithEvents chartControl1 As DevExpress.XtraCharts.ChartControl
    Public WithEvents CMTbtnImprimirCuadricula As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VistaPreviaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents EXCELTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PDFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents WORDTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents EXCELGrafico As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PDFGrafico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbAgrupFecha As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbTipoDiagrama As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbCamposSumatorio As CLPComboBox.ComboBoxEx
    Private WithEvents lblTipoSum2 As System.Windows.Forms.Label
    Private WithEvents lblTipoSum1 As System.Windows.Forms.Label
    Private WithEvents lblTipoSum3 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoSumatorio As CLPComboBox.ComboBoxEx
    Friend WithEvents RectSumatorio As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents TBtnVerConfiguracion As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents CMTBtnCargarDiseño As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmbOrientacion As CLPComboBox.ComboBoxEx
    Friend WithEvents IMAGENGrafico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JPEGTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BMPTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TIFFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PNGTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GIFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EXITTStripMItem As System.Windows.Forms.ToolStripMenuItem
End Class
