<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMGestionAvisosAgenda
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMGestionAvisosAgenda))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUsuariosGrupoAccesos = New CLPComboBox.ComboBoxEx()
        Me.btnVerTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOcultarTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnVerUna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOcultarUna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblUsuariosGrupoAccesos = New System.Windows.Forms.Label()
        Me.TDBGUsuariosIncluidos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.krNavAccesos = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.krControlAccesos = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbUsuario = New System.Windows.Forms.RadioButton()
        Me.rbTodoElGrupo = New System.Windows.Forms.RadioButton()
        Me.cmbGruposAccesos = New CLPComboBox.ComboBoxEx()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TRProgramas = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TDBGPermisos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.TDBGUsuariosDisponibles = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGUsuariosIncluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krNavAccesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krNavAccesos.SuspendLayout()
        CType(Me.krControlAccesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krControlAccesos.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.TDBGPermisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGUsuariosDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Seleccione Grupo : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbUsuariosGrupoAccesos
        '
        Me.cmbUsuariosGrupoAccesos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbUsuariosGrupoAccesos.BackColor = System.Drawing.Color.White
        Me.cmbUsuariosGrupoAccesos.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbUsuariosGrupoAccesos.CbBuscarEntidad = Nothing
        Me.cmbUsuariosGrupoAccesos.CbBuscarPosicion = 0
        Me.cmbUsuariosGrupoAccesos.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Valor
        Me.cmbUsuariosGrupoAccesos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbUsuariosGrupoAccesos.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbUsuariosGrupoAccesos.ForeColor = System.Drawing.Color.Black
        Me.cmbUsuariosGrupoAccesos.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbUsuariosGrupoAccesos.FormattingEnabled = True
        Me.cmbUsuariosGrupoAccesos.Location = New System.Drawing.Point(651, 23)
        Me.cmbUsuariosGrupoAccesos.Name = "cmbUsuariosGrupoAccesos"
        Me.cmbUsuariosGrupoAccesos.Size = New System.Drawing.Size(230, 21)
        Me.cmbUsuariosGrupoAccesos.TabIndex = 2
        '
        'btnVerTodas
        '
        Me.btnVerTodas.Location = New System.Drawing.Point(315, 195)
        Me.btnVerTodas.Name = "btnVerTodas"
        Me.btnVerTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnVerTodas.StateCommon.Back.Image = CType(resources.GetObject("btnVerTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerTodas.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnVerTodas.StateNormal.Back.Image = CType(resources.GetObject("btnVerTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnVerTodas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerTodas.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerTodas.StateNormal.Border.Rounding = 6
        Me.btnVerTodas.StateNormal.Border.Width = 2
        Me.btnVerTodas.TabIndex = 56
        Me.btnVerTodas.Values.Text = ""
        '
        'btnOcultarTodas
        '
        Me.btnOcultarTodas.Location = New System.Drawing.Point(315, 55)
        Me.btnOcultarTodas.Name = "btnOcultarTodas"
        Me.btnOcultarTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarTodas.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarTodas.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnOcultarTodas.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnOcultarTodas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarTodas.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarTodas.StateNormal.Border.Rounding = 6
        Me.btnOcultarTodas.StateNormal.Border.Width = 2
        Me.btnOcultarTodas.TabIndex = 57
        Me.btnOcultarTodas.Values.Text = ""
        '
        'btnVerUna
        '
        Me.btnVerUna.Location = New System.Drawing.Point(315, 156)
        Me.btnVerUna.Name = "btnVerUna"
        Me.btnVerUna.Size = New System.Drawing.Size(37, 33)
        Me.btnVerUna.StateCommon.Back.Image = CType(resources.GetObject("btnVerUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerUna.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnVerUna.StateNormal.Back.Image = CType(resources.GetObject("btnVerUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnVerUna.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnVerUna.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnVerUna.StateNormal.Border.Rounding = 9
        Me.btnVerUna.StateNormal.Border.Width = 2
        Me.btnVerUna.TabIndex = 54
        Me.btnVerUna.Values.Text = ""
        '
        'btnOcultarUna
        '
        Me.btnOcultarUna.Location = New System.Drawing.Point(315, 94)
        Me.btnOcultarUna.Name = "btnOcultarUna"
        Me.btnOcultarUna.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarUna.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarUna.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnOcultarUna.StateNormal.Back.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.None
        Me.btnOcultarUna.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnOcultarUna.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnOcultarUna.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarUna.StateNormal.Border.Rounding = 6
        Me.btnOcultarUna.StateNormal.Border.Width = 2
        Me.btnOcultarUna.TabIndex = 55
        Me.btnOcultarUna.Values.Text = ""
        '
        'lblUsuariosGrupoAccesos
        '
        Me.lblUsuariosGrupoAccesos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuariosGrupoAccesos.Location = New System.Drawing.Point(577, 26)
        Me.lblUsuariosGrupoAccesos.Name = "lblUsuariosGrupoAccesos"
        Me.lblUsuariosGrupoAccesos.Size = New System.Drawing.Size(70, 18)
        Me.lblUsuariosGrupoAccesos.TabIndex = 3
        Me.lblUsuariosGrupoAccesos.Text = "Usuarios : "
        Me.lblUsuariosGrupoAccesos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUsuariosGrupoAccesos.Visible = False
        '
        'TDBGUsuariosIncluidos
        '
        Me.TDBGUsuariosIncluidos.AllowArrows = False
        Me.TDBGUsuariosIncluidos.AllowColSelect = False
        Me.TDBGUsuariosIncluidos.AllowUpdate = False
        Me.TDBGUsuariosIncluidos.AllowUpdateOnBlur = False
        Me.TDBGUsuariosIncluidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGUsuariosIncluidos.CaptionHeight = 17
        Me.TDBGUsuariosIncluidos.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGUsuariosIncluidos.CellTipsDelay = 5
        Me.TDBGUsuariosIncluidos.ColumnFooters = True
        Me.TDBGUsuariosIncluidos.Dock = System.Windows.Forms.DockStyle.Right
        Me.TDBGUsuariosIncluidos.ExtendRightColumn = True
        Me.TDBGUsuariosIncluidos.FetchRowStyles = True
        Me.TDBGUsuariosIncluidos.FilterBar = True
        Me.TDBGUsuariosIncluidos.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGUsuariosIncluidos.Images.Add(CType(resources.GetObject("TDBGUsuariosIncluidos.Images"), System.Drawing.Image))
        Me.TDBGUsuariosIncluidos.LinesPerRow = 1
        Me.TDBGUsuariosIncluidos.Location = New System.Drawing.Point(358, 0)
        Me.TDBGUsuariosIncluidos.MaintainRowCurrency = True
        Me.TDBGUsuariosIncluidos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGUsuariosIncluidos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.[Simple]
        Me.TDBGUsuariosIncluidos.Name = "TDBGUsuariosIncluidos"
        Me.TDBGUsuariosIncluidos.PictureHeaderRow = CType(resources.GetObject("TDBGUsuariosIncluidos.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGUsuariosIncluidos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosIncluidos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGUsuariosIncluidos.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGUsuariosIncluidos.PrintInfo.PageSettings = CType(resources.GetObject("TDBGUsuariosIncluidos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGUsuariosIncluidos.RowHeight = 15
        Me.TDBGUsuariosIncluidos.Size = New System.Drawing.Size(232, 217)
        Me.TDBGUsuariosIncluidos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGUsuariosIncluidos.TabIndex = 16
        Me.TDBGUsuariosIncluidos.Text = "C1TrueDBGrid1"
        Me.TDBGUsuariosIncluidos.PropBag = resources.GetString("TDBGUsuariosIncluidos.PropBag")
        '
        'krNavAccesos
        '
        Me.krNavAccesos.Bar.CheckButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.BreadCrumb
        Me.krNavAccesos.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.krNavAccesos.Button.CloseButton.UniqueName = "9AF91CDFA4AD4A6D9AF91CDFA4AD4A6D"
        Me.krNavAccesos.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.krNavAccesos.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.krNavAccesos.Button.ContextButton.UniqueName = "5EBAA2991E694DE15EBAA2991E694DE1"
        Me.krNavAccesos.Button.NextButton.UniqueName = "904F942A67634BE6904F942A67634BE6"
        Me.krNavAccesos.Button.PreviousButton.UniqueName = "E057D5F18E6741F6E057D5F18E6741F6"
        Me.krNavAccesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.krNavAccesos.Location = New System.Drawing.Point(0, 0)
        Me.krNavAccesos.Name = "krNavAccesos"
        Me.krNavAccesos.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarRibbonTabGroup
        Me.krNavAccesos.PageBackStyle = CType(12, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.krNavAccesos.Pages.Add(Me.krControlAccesos)
        Me.krNavAccesos.SelectedIndex = 0
        Me.krNavAccesos.Size = New System.Drawing.Size(829, 499)
        Me.krNavAccesos.TabIndex = 2
        Me.krNavAccesos.Text = "KryptonNavigator1"
        '
        'krControlAccesos
        '
        Me.krControlAccesos.Controls.Add(Me.SplitContainer1)
        Me.krControlAccesos.ImageSmall = CType(resources.GetObject("krControlAccesos.ImageSmall"), System.Drawing.Image)
        Me.krControlAccesos.MinimumSize = New System.Drawing.Size(50, 50)
        Me.krControlAccesos.Name = "krControlAccesos"
        Me.krControlAccesos.Size = New System.Drawing.Size(827, 473)
        Me.krControlAccesos.Text = "Control de Accesos"
        Me.krControlAccesos.UniqueName = "16E0328B354749DA16E0328B354749DA"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbUsuario)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbTodoElGrupo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblUsuariosGrupoAccesos)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbUsuariosGrupoAccesos)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbGruposAccesos)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(827, 473)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(335, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Seleccione a quien desea dar seguridad"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'rbUsuario
        '
        Me.rbUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbUsuario.ForeColor = System.Drawing.Color.Gray
        Me.rbUsuario.Location = New System.Drawing.Point(444, 22)
        Me.rbUsuario.Name = "rbUsuario"
        Me.rbUsuario.Size = New System.Drawing.Size(141, 26)
        Me.rbUsuario.TabIndex = 4
        Me.rbUsuario.Text = "Seleccione Usuario"
        Me.rbUsuario.UseVisualStyleBackColor = True
        Me.rbUsuario.Visible = False
        '
        'rbTodoElGrupo
        '
        Me.rbTodoElGrupo.Checked = True
        Me.rbTodoElGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTodoElGrupo.ForeColor = System.Drawing.Color.Black
        Me.rbTodoElGrupo.Location = New System.Drawing.Point(338, 22)
        Me.rbTodoElGrupo.Name = "rbTodoElGrupo"
        Me.rbTodoElGrupo.Size = New System.Drawing.Size(112, 26)
        Me.rbTodoElGrupo.TabIndex = 4
        Me.rbTodoElGrupo.TabStop = True
        Me.rbTodoElGrupo.Text = "Todo el Grupo"
        Me.rbTodoElGrupo.UseVisualStyleBackColor = True
        Me.rbTodoElGrupo.Visible = False
        '
        'cmbGruposAccesos
        '
        Me.cmbGruposAccesos.BackColor = System.Drawing.Color.White
        Me.cmbGruposAccesos.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbGruposAccesos.CbBuscarEntidad = Nothing
        Me.cmbGruposAccesos.CbBuscarPosicion = 0
        Me.cmbGruposAccesos.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Valor
        Me.cmbGruposAccesos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbGruposAccesos.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbGruposAccesos.ForeColor = System.Drawing.Color.Black
        Me.cmbGruposAccesos.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbGruposAccesos.FormattingEnabled = True
        Me.cmbGruposAccesos.Items.AddRange(New Object() {"DIRECCION", "ADMINISTRACION", "ENFERMERIA", "MEDICO"})
        Me.cmbGruposAccesos.Location = New System.Drawing.Point(119, 6)
        Me.cmbGruposAccesos.Name = "cmbGruposAccesos"
        Me.cmbGruposAccesos.Size = New System.Drawing.Size(210, 21)
        Me.cmbGruposAccesos.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TRProgramas)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(827, 444)
        Me.SplitContainer2.SplitterDistance = 233
        Me.SplitContainer2.TabIndex = 0
        '
        'TRProgramas
        '
        Me.TRProgramas.BackColor = System.Drawing.Color.White
        Me.TRProgramas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TRProgramas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRProgramas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRProgramas.HideSelection = False
        Me.TRProgramas.ImageIndex = 0
        Me.TRProgramas.ImageList = Me.ImageList1
        Me.TRProgramas.Indent = 19
        Me.TRProgramas.ItemHeight = 20
        Me.TRProgramas.Location = New System.Drawing.Point(0, 0)
        Me.TRProgramas.Name = "TRProgramas"
        Me.TRProgramas.SelectedImageIndex = 1
        Me.TRProgramas.ShowNodeToolTips = True
        Me.TRProgramas.Size = New System.Drawing.Size(233, 444)
        Me.TRProgramas.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "SEL.ico")
        Me.ImageList1.Images.SetKeyName(1, "PADRE.ico")
        Me.ImageList1.Images.SetKeyName(2, "HIJO.ico")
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.TDBGPermisos)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnVerTodas)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnOcultarTodas)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnVerUna)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnOcultarUna)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TDBGUsuariosDisponibles)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TDBGUsuariosIncluidos)
        Me.SplitContainer3.Size = New System.Drawing.Size(590, 444)
        Me.SplitContainer3.SplitterDistance = 223
        Me.SplitContainer3.TabIndex = 0
        '
        'TDBGPermisos
        '
        Me.TDBGPermisos.AllowArrows = False
        Me.TDBGPermisos.AllowColSelect = False
        Me.TDBGPermisos.AllowUpdate = False
        Me.TDBGPermisos.AllowUpdateOnBlur = False
        Me.TDBGPermisos.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGPermisos.CaptionHeight = 17
        Me.TDBGPermisos.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGPermisos.CellTipsDelay = 5
        Me.TDBGPermisos.ColumnFooters = True
        Me.TDBGPermisos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGPermisos.ExtendRightColumn = True
        Me.TDBGPermisos.FetchRowStyles = True
        Me.TDBGPermisos.FilterBar = True
        Me.TDBGPermisos.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGPermisos.Images.Add(CType(resources.GetObject("TDBGPermisos.Images"), System.Drawing.Image))
        Me.TDBGPermisos.LinesPerRow = 1
        Me.TDBGPermisos.Location = New System.Drawing.Point(0, 0)
        Me.TDBGPermisos.MaintainRowCurrency = True
        Me.TDBGPermisos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGPermisos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.[Simple]
        Me.TDBGPermisos.Name = "TDBGPermisos"
        Me.TDBGPermisos.PictureHeaderRow = CType(resources.GetObject("TDBGPermisos.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGPermisos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGPermisos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGPermisos.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGPermisos.PrintInfo.PageSettings = CType(resources.GetObject("TDBGPermisos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGPermisos.RowHeight = 15
        Me.TDBGPermisos.Size = New System.Drawing.Size(590, 223)
        Me.TDBGPermisos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGPermisos.TabIndex = 15
        Me.TDBGPermisos.Text = "C1TrueDBGrid1"
        Me.TDBGPermisos.PropBag = resources.GetString("TDBGPermisos.PropBag")
        '
        'TDBGUsuariosDisponibles
        '
        Me.TDBGUsuariosDisponibles.AllowArrows = False
        Me.TDBGUsuariosDisponibles.AllowColSelect = False
        Me.TDBGUsuariosDisponibles.AllowUpdate = False
        Me.TDBGUsuariosDisponibles.AllowUpdateOnBlur = False
        Me.TDBGUsuariosDisponibles.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGUsuariosDisponibles.CaptionHeight = 17
        Me.TDBGUsuariosDisponibles.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGUsuariosDisponibles.CellTipsDelay = 5
        Me.TDBGUsuariosDisponibles.ColumnFooters = True
        Me.TDBGUsuariosDisponibles.Dock = System.Windows.Forms.DockStyle.Left
        Me.TDBGUsuariosDisponibles.ExtendRightColumn = True
        Me.TDBGUsuariosDisponibles.FetchRowStyles = True
        Me.TDBGUsuariosDisponibles.FilterBar = True
        Me.TDBGUsuariosDisponibles.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGUsuariosDisponibles.Images.Add(CType(resources.GetObject("TDBGUsuariosDisponibles.Images"), System.Drawing.Image))
        Me.TDBGUsuariosDisponibles.LinesPerRow = 1
        Me.TDBGUsuariosDisponibles.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosDisponibles.MaintainRowCurrency = True
        Me.TDBGUsuariosDisponibles.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGUsuariosDisponibles.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.[Simple]
        Me.TDBGUsuariosDisponibles.Name = "TDBGUsuariosDisponibles"
        Me.TDBGUsuariosDisponibles.PictureHeaderRow = CType(resources.GetObject("TDBGUsuariosDisponibles.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGUsuariosDisponibles.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosDisponibles.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGUsuariosDisponibles.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGUsuariosDisponibles.PrintInfo.PageSettings = CType(resources.GetObject("TDBGUsuariosDisponibles.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGUsuariosDisponibles.RowHeight = 15
        Me.TDBGUsuariosDisponibles.Size = New System.Drawing.Size(309, 217)
        Me.TDBGUsuariosDisponibles.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.TDBGUsuariosDisponibles.TabIndex = 17
        Me.TDBGUsuariosDisponibles.Text = "C1TrueDBGrid2"
        Me.TDBGUsuariosDisponibles.PropBag = resources.GetString("TDBGUsuariosDisponibles.PropBag")
        '
        'FRMGestionAvisosAgenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 499)
        Me.Controls.Add(Me.krNavAccesos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FRMGestionAvisosAgenda"
        Me.Text = "Gestión Avisos Agenda"
        Me.TopMost = True
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGUsuariosIncluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.krNavAccesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krNavAccesos.ResumeLayout(False)
        CType(Me.krControlAccesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krControlAccesos.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.TDBGPermisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGUsuariosDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUsuariosGrupoAccesos As CLPComboBox.ComboBoxEx
    Friend WithEvents btnVerTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnVerUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblUsuariosGrupoAccesos As System.Windows.Forms.Label
    Protected WithEvents TDBGUsuariosIncluidos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents krNavAccesos As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents krControlAccesos As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbUsuario As System.Windows.Forms.RadioButton
    Friend WithEvents rbTodoElGrupo As System.Windows.Forms.RadioButton
    Friend WithEvents cmbGruposAccesos As CLPComboBox.ComboBoxEx
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TRProgramas As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Protected WithEvents TDBGPermisos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Protected WithEvents TDBGUsuariosDisponibles As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
