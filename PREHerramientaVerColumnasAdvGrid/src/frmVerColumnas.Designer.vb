<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerColumnas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerColumnas))
        Me.btnVerTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.btnOcultarTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnVerUna = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOcultarUna = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GCVisibles = New DevExpress.XtraGrid.GridControl
        Me.GVVisibles = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView2 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GCNoVisibles = New DevExpress.XtraGrid.GridControl
        Me.GVNoVisibles = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBtnCargarConsulta = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCNoVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVNoVisibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCargarConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnVerTodas
        '
        Me.btnVerTodas.Location = New System.Drawing.Point(5, 340)
        Me.btnVerTodas.Name = "btnVerTodas"
        Me.btnVerTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnVerTodas.StateCommon.Back.Image = CType(resources.GetObject("btnVerTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerTodas.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnVerTodas.StateNormal.Back.Image = CType(resources.GetObject("btnVerTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnVerTodas.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerTodas.StateNormal.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomLeft) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomRight), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerTodas.StateNormal.Border.Rounding = 6
        Me.btnVerTodas.StateNormal.Border.Width = 2
        Me.btnVerTodas.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnVerTodas, "Ver todas las columnas")
        Me.btnVerTodas.Values.Text = ""
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnVerTodas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOcultarTodas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnVerUna)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnOcultarUna)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.GCVisibles)
        Me.SplitContainer3.Size = New System.Drawing.Size(412, 552)
        Me.SplitContainer3.SplitterDistance = 48
        Me.SplitContainer3.TabIndex = 0
        '
        'btnOcultarTodas
        '
        Me.btnOcultarTodas.Location = New System.Drawing.Point(5, 146)
        Me.btnOcultarTodas.Name = "btnOcultarTodas"
        Me.btnOcultarTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarTodas.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarTodas.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnOcultarTodas.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateNormal.Back.ImageAlign = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnOcultarTodas.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarTodas.StateNormal.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomLeft) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomRight), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarTodas.StateNormal.Border.Rounding = 6
        Me.btnOcultarTodas.StateNormal.Border.Width = 2
        Me.btnOcultarTodas.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnOcultarTodas, "Ocultar todas las columnas")
        Me.btnOcultarTodas.Values.Text = ""
        '
        'btnVerUna
        '
        Me.btnVerUna.Location = New System.Drawing.Point(5, 301)
        Me.btnVerUna.Name = "btnVerUna"
        Me.btnVerUna.Size = New System.Drawing.Size(37, 33)
        Me.btnVerUna.StateCommon.Back.Image = CType(resources.GetObject("btnVerUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerUna.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnVerUna.StateNormal.Back.Image = CType(resources.GetObject("btnVerUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnVerUna.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerUna.StateNormal.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomLeft) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomRight), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerUna.StateNormal.Border.Rounding = 9
        Me.btnVerUna.StateNormal.Border.Width = 2
        Me.btnVerUna.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnVerUna, "Ver la columna seleccionada")
        Me.btnVerUna.Values.Text = ""
        '
        'btnOcultarUna
        '
        Me.btnOcultarUna.Location = New System.Drawing.Point(5, 185)
        Me.btnOcultarUna.Name = "btnOcultarUna"
        Me.btnOcultarUna.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarUna.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarUna.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarUna.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnOcultarUna.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnOcultarUna.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarUna.StateNormal.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomLeft) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.BottomRight), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarUna.StateNormal.Border.Rounding = 6
        Me.btnOcultarUna.StateNormal.Border.Width = 2
        Me.btnOcultarUna.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnOcultarUna, "Ocultar la columna seleccionada")
        Me.btnOcultarUna.Values.Text = ""
        '
        'GCVisibles
        '
        Me.GCVisibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCVisibles.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCVisibles.EmbeddedNavigator.Name = ""
        Me.GCVisibles.FormsUseDefaultLookAndFeel = False
        Me.GCVisibles.Location = New System.Drawing.Point(0, 0)
        Me.GCVisibles.LookAndFeel.SkinName = "Coffee"
        Me.GCVisibles.MainView = Me.GVVisibles
        Me.GCVisibles.Name = "GCVisibles"
        Me.GCVisibles.Size = New System.Drawing.Size(360, 552)
        Me.GCVisibles.TabIndex = 30
        Me.GCVisibles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVVisibles, Me.LayoutView2})
        '
        'GVVisibles
        '
        Me.GVVisibles.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVVisibles.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVVisibles.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVVisibles.Appearance.Empty.Options.UseBackColor = True
        Me.GVVisibles.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVVisibles.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVVisibles.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVVisibles.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVVisibles.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVVisibles.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVVisibles.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVVisibles.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVVisibles.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVVisibles.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FocusedRow.Options.UseFont = True
        Me.GVVisibles.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVVisibles.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVVisibles.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVVisibles.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVVisibles.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVVisibles.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVVisibles.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVVisibles.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVVisibles.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVVisibles.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVVisibles.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVVisibles.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVVisibles.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVVisibles.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVVisibles.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVVisibles.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVVisibles.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVVisibles.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVVisibles.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.GroupRow.Options.UseFont = True
        Me.GVVisibles.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVVisibles.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVVisibles.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVVisibles.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVVisibles.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVVisibles.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVVisibles.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVVisibles.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVVisibles.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVVisibles.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVVisibles.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVVisibles.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.OddRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.OddRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVVisibles.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVVisibles.Appearance.Preview.Options.UseBackColor = True
        Me.GVVisibles.Appearance.Preview.Options.UseForeColor = True
        Me.GVVisibles.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVVisibles.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.Row.Options.UseBackColor = True
        Me.GVVisibles.Appearance.Row.Options.UseForeColor = True
        Me.GVVisibles.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVVisibles.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVVisibles.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVVisibles.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVVisibles.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVVisibles.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVVisibles.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVVisibles.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVVisibles.Appearance.SelectedRow.Options.UseFont = True
        Me.GVVisibles.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVVisibles.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVVisibles.Appearance.VertLine.Options.UseBackColor = True
        Me.GVVisibles.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVVisibles.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVVisibles.GridControl = Me.GCVisibles
        Me.GVVisibles.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVVisibles.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVVisibles.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVVisibles.Name = "GVVisibles"
        Me.GVVisibles.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVVisibles.OptionsBehavior.Editable = False
        Me.GVVisibles.OptionsCustomization.AllowRowSizing = True
        Me.GVVisibles.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVVisibles.OptionsPrint.AutoWidth = False
        Me.GVVisibles.OptionsPrint.ExpandAllGroups = False
        Me.GVVisibles.OptionsPrint.PrintDetails = True
        Me.GVVisibles.OptionsPrint.PrintFilterInfo = True
        Me.GVVisibles.OptionsPrint.UsePrintStyles = True
        Me.GVVisibles.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVVisibles.OptionsSelection.MultiSelect = True
        Me.GVVisibles.OptionsView.ColumnAutoWidth = False
        Me.GVVisibles.OptionsView.EnableAppearanceEvenRow = True
        Me.GVVisibles.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVVisibles.OptionsView.RowAutoHeight = True
        Me.GVVisibles.OptionsView.ShowAutoFilterRow = True
        Me.GVVisibles.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVVisibles.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVVisibles.OptionsView.ShowFooter = True
        Me.GVVisibles.OptionsView.ShowGroupedColumns = True
        Me.GVVisibles.OptionsView.ShowGroupPanel = False
        Me.GVVisibles.PaintStyleName = "MixedXP"
        Me.GVVisibles.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVVisibles.ViewCaption = "Personal"
        '
        'LayoutView2
        '
        Me.LayoutView2.GridControl = Me.GCVisibles
        Me.LayoutView2.Name = "LayoutView2"
        Me.LayoutView2.TemplateCard = Nothing
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GCNoVisibles)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(783, 552)
        Me.SplitContainer2.SplitterDistance = 367
        Me.SplitContainer2.TabIndex = 0
        '
        'GCNoVisibles
        '
        Me.GCNoVisibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCNoVisibles.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCNoVisibles.EmbeddedNavigator.Name = ""
        Me.GCNoVisibles.FormsUseDefaultLookAndFeel = False
        Me.GCNoVisibles.Location = New System.Drawing.Point(0, 0)
        Me.GCNoVisibles.LookAndFeel.SkinName = "Coffee"
        Me.GCNoVisibles.MainView = Me.GVNoVisibles
        Me.GCNoVisibles.Name = "GCNoVisibles"
        Me.GCNoVisibles.Size = New System.Drawing.Size(367, 552)
        Me.GCNoVisibles.TabIndex = 30
        Me.GCNoVisibles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVNoVisibles, Me.LayoutView1})
        '
        'GVNoVisibles
        '
        Me.GVNoVisibles.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.Empty.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVNoVisibles.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVNoVisibles.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVNoVisibles.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVNoVisibles.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVNoVisibles.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FocusedRow.Options.UseFont = True
        Me.GVNoVisibles.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVNoVisibles.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVNoVisibles.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVNoVisibles.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVNoVisibles.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVNoVisibles.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVNoVisibles.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVNoVisibles.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVNoVisibles.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVNoVisibles.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVNoVisibles.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.GroupRow.Options.UseFont = True
        Me.GVNoVisibles.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVNoVisibles.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVNoVisibles.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVNoVisibles.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVNoVisibles.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVNoVisibles.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVNoVisibles.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVNoVisibles.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.OddRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.OddRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVNoVisibles.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVNoVisibles.Appearance.Preview.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.Preview.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.Row.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.Row.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVNoVisibles.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVNoVisibles.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVNoVisibles.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVNoVisibles.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVNoVisibles.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVNoVisibles.Appearance.SelectedRow.Options.UseFont = True
        Me.GVNoVisibles.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVNoVisibles.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVNoVisibles.Appearance.VertLine.Options.UseBackColor = True
        Me.GVNoVisibles.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVNoVisibles.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVNoVisibles.GridControl = Me.GCNoVisibles
        Me.GVNoVisibles.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVNoVisibles.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVNoVisibles.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVNoVisibles.Name = "GVNoVisibles"
        Me.GVNoVisibles.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVNoVisibles.OptionsBehavior.Editable = False
        Me.GVNoVisibles.OptionsCustomization.AllowRowSizing = True
        Me.GVNoVisibles.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVNoVisibles.OptionsPrint.AutoWidth = False
        Me.GVNoVisibles.OptionsPrint.ExpandAllGroups = False
        Me.GVNoVisibles.OptionsPrint.PrintDetails = True
        Me.GVNoVisibles.OptionsPrint.PrintFilterInfo = True
        Me.GVNoVisibles.OptionsPrint.UsePrintStyles = True
        Me.GVNoVisibles.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVNoVisibles.OptionsSelection.MultiSelect = True
        Me.GVNoVisibles.OptionsView.ColumnAutoWidth = False
        Me.GVNoVisibles.OptionsView.EnableAppearanceEvenRow = True
        Me.GVNoVisibles.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVNoVisibles.OptionsView.RowAutoHeight = True
        Me.GVNoVisibles.OptionsView.ShowAutoFilterRow = True
        Me.GVNoVisibles.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVNoVisibles.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVNoVisibles.OptionsView.ShowFooter = True
        Me.GVNoVisibles.OptionsView.ShowGroupedColumns = True
        Me.GVNoVisibles.OptionsView.ShowGroupPanel = False
        Me.GVNoVisibles.PaintStyleName = "MixedXP"
        Me.GVNoVisibles.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVNoVisibles.ViewCaption = "Personal"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCNoVisibles
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'TBtnCargarConsulta
        '
        Me.TBtnCargarConsulta.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCargarConsulta.Location = New System.Drawing.Point(257, 1)
        Me.TBtnCargarConsulta.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCargarConsulta.Name = "TBtnCargarConsulta"
        Me.TBtnCargarConsulta.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnCargarConsulta.Size = New System.Drawing.Size(107, 21)
        Me.TBtnCargarConsulta.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StateCommon.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarConsulta.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarConsulta.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarConsulta.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarConsulta.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StateNormal.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarConsulta.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCargarConsulta.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCargarConsulta.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCargarConsulta.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCargarConsulta.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCargarConsulta.StatePressed.Back.Image = CType(resources.GetObject("TBtnCargarConsulta.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCargarConsulta.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCargarConsulta.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCargarConsulta.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCargarConsulta.TabIndex = 10
        Me.TBtnCargarConsulta.Values.Text = "Cargar Consulta"
        Me.TBtnCargarConsulta.Visible = False
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEliminar.Location = New System.Drawing.Point(191, 1)
        Me.TBtnEliminar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnEliminar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 9
        Me.TBtnEliminar.Values.Text = "Eliminar"
        Me.TBtnEliminar.Visible = False
        '
        'TBtnEditar
        '
        Me.TBtnEditar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnEditar.Location = New System.Drawing.Point(119, 1)
        Me.TBtnEditar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnEditar.Name = "TBtnEditar"
        Me.TBtnEditar.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnEditar.Size = New System.Drawing.Size(70, 21)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnEditar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 8
        Me.TBtnEditar.Values.Text = "Modificar"
        Me.TBtnEditar.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.SplitContainer1.Size = New System.Drawing.Size(783, 583)
        Me.SplitContainer1.SplitterDistance = 27
        Me.SplitContainer1.TabIndex = 1
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCargarConsulta)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnEditar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(16, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(783, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 14
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(61, 1)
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
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Nuevo"
        Me.TBtnNuevo.Visible = False
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(6, 1)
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
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 6
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'frmVerColumnas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 583)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVerColumnas"
        Me.Text = "Ver / Ocultar Columnas"
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GCNoVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVNoVisibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCargarConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnVerTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnOcultarTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnVerUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents TBtnCargarConsulta As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GCVisibles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVVisibles As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutView2 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents GCNoVisibles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVNoVisibles As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
End Class
