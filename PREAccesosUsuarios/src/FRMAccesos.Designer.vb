<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMAccesos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMAccesos))
        Me.krNavAccesos = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.krControlAccesos = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbUsuario = New System.Windows.Forms.RadioButton()
        Me.rbTodoElGrupo = New System.Windows.Forms.RadioButton()
        Me.lblUsuariosGrupoAccesos = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUsuariosGrupoAccesos = New CLPComboBox.ComboBoxEx()
        Me.cmbGruposAccesos = New CLPComboBox.ComboBoxEx()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TRProgramas = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TDBGPermisos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.krGestionUsuariosGrupos = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.KrEliiminarGrupo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.krModificarGrupo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KrNuevoGrupo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbGruposGestion = New CLPComboBox.ComboBoxEx()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.TDBGUsuariosGrupo = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.KrCancelarGrupo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KrAceptarGrupo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.cmbDepartamento = New CLPComboBox.ComboBoxEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.txtIDGrupo = New CLPTextBox.TextBoxEx()
        Me.txtNombreGrupo = New CLPTextBox.TextBoxEx()
        Me.btnVerTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOcultarTodas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnVerUna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOcultarUna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TDBGUsuariosLibres = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.KryptonPage3 = New ComponentFactory.Krypton.Navigator.KryptonPage()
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
        CType(Me.TDBGPermisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krGestionUsuariosGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krGestionUsuariosGrupos.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.KrEliiminarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krModificarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrNuevoGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.TDBGUsuariosGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrCancelarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrAceptarGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGUsuariosLibres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.krNavAccesos.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.krControlAccesos, Me.krGestionUsuariosGrupos, Me.KryptonPage3})
        Me.krNavAccesos.SelectedIndex = 1
        Me.krNavAccesos.Size = New System.Drawing.Size(887, 713)
        Me.krNavAccesos.TabIndex = 0
        Me.krNavAccesos.Text = "KryptonNavigator1"
        '
        'krControlAccesos
        '
        Me.krControlAccesos.Controls.Add(Me.SplitContainer1)
        Me.krControlAccesos.ImageSmall = CType(resources.GetObject("krControlAccesos.ImageSmall"), System.Drawing.Image)
        Me.krControlAccesos.MinimumSize = New System.Drawing.Size(50, 50)
        Me.krControlAccesos.Name = "krControlAccesos"
        Me.krControlAccesos.Size = New System.Drawing.Size(885, 687)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(885, 687)
        Me.SplitContainer1.SplitterDistance = 55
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
        Me.cmbUsuariosGrupoAccesos.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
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
        'cmbGruposAccesos
        '
        Me.cmbGruposAccesos.BackColor = System.Drawing.Color.White
        Me.cmbGruposAccesos.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbGruposAccesos.CbBuscarEntidad = Nothing
        Me.cmbGruposAccesos.CbBuscarPosicion = 0
        Me.cmbGruposAccesos.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.TDBGPermisos)
        Me.SplitContainer2.Size = New System.Drawing.Size(885, 628)
        Me.SplitContainer2.SplitterDistance = 286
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
        Me.TRProgramas.Size = New System.Drawing.Size(286, 628)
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
        Me.TDBGPermisos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGPermisos.Name = "TDBGPermisos"
        Me.TDBGPermisos.PictureHeaderRow = CType(resources.GetObject("TDBGPermisos.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGPermisos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGPermisos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGPermisos.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGPermisos.PrintInfo.PageSettings = CType(resources.GetObject("TDBGPermisos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGPermisos.RowHeight = 15
        Me.TDBGPermisos.Size = New System.Drawing.Size(595, 628)
        Me.TDBGPermisos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGPermisos.TabIndex = 14
        Me.TDBGPermisos.Text = "C1TrueDBGrid1"
        Me.TDBGPermisos.PropBag = resources.GetString("TDBGPermisos.PropBag")
        '
        'krGestionUsuariosGrupos
        '
        Me.krGestionUsuariosGrupos.Controls.Add(Me.SplitContainer3)
        Me.krGestionUsuariosGrupos.ImageSmall = CType(resources.GetObject("krGestionUsuariosGrupos.ImageSmall"), System.Drawing.Image)
        Me.krGestionUsuariosGrupos.MinimumSize = New System.Drawing.Size(50, 50)
        Me.krGestionUsuariosGrupos.Name = "krGestionUsuariosGrupos"
        Me.krGestionUsuariosGrupos.Size = New System.Drawing.Size(885, 687)
        Me.krGestionUsuariosGrupos.Text = "Gestion Usuarios / Grupos"
        Me.krGestionUsuariosGrupos.UniqueName = "8701505F50804B108701505F50804B10"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.SplitContainer3.Panel1.Controls.Add(Me.KrEliiminarGrupo)
        Me.SplitContainer3.Panel1.Controls.Add(Me.krModificarGrupo)
        Me.SplitContainer3.Panel1.Controls.Add(Me.KrNuevoGrupo)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmbGruposGestion)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(885, 687)
        Me.SplitContainer3.SplitterDistance = 35
        Me.SplitContainer3.TabIndex = 0
        '
        'KrEliiminarGrupo
        '
        Me.KrEliiminarGrupo.Location = New System.Drawing.Point(544, 6)
        Me.KrEliiminarGrupo.Name = "KrEliiminarGrupo"
        Me.KrEliiminarGrupo.Size = New System.Drawing.Size(87, 23)
        Me.KrEliiminarGrupo.TabIndex = 5
        Me.KrEliiminarGrupo.Values.Text = "Eliminar Grupo"
        '
        'krModificarGrupo
        '
        Me.krModificarGrupo.Location = New System.Drawing.Point(434, 6)
        Me.krModificarGrupo.Name = "krModificarGrupo"
        Me.krModificarGrupo.Size = New System.Drawing.Size(104, 23)
        Me.krModificarGrupo.TabIndex = 5
        Me.krModificarGrupo.Values.Text = "Modificar Grupo"
        '
        'KrNuevoGrupo
        '
        Me.KrNuevoGrupo.Location = New System.Drawing.Point(341, 6)
        Me.KrNuevoGrupo.Name = "KrNuevoGrupo"
        Me.KrNuevoGrupo.Size = New System.Drawing.Size(87, 23)
        Me.KrNuevoGrupo.TabIndex = 5
        Me.KrNuevoGrupo.Values.Text = "Nuevo Grupo"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Seleccione Grupo : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGruposGestion
        '
        Me.cmbGruposGestion.BackColor = System.Drawing.Color.White
        Me.cmbGruposGestion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbGruposGestion.CbBuscarEntidad = Nothing
        Me.cmbGruposGestion.CbBuscarPosicion = 0
        Me.cmbGruposGestion.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.cmbGruposGestion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbGruposGestion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbGruposGestion.ForeColor = System.Drawing.Color.Black
        Me.cmbGruposGestion.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbGruposGestion.FormattingEnabled = True
        Me.cmbGruposGestion.Items.AddRange(New Object() {"DIRECCION", "ADMINISTRACION", "ENFERMERIA", "MEDICO"})
        Me.cmbGruposGestion.Location = New System.Drawing.Point(120, 6)
        Me.cmbGruposGestion.Name = "cmbGruposGestion"
        Me.cmbGruposGestion.Size = New System.Drawing.Size(210, 21)
        Me.cmbGruposGestion.TabIndex = 2
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer5)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TDBGUsuariosLibres)
        Me.SplitContainer4.Size = New System.Drawing.Size(885, 648)
        Me.SplitContainer4.SplitterDistance = 513
        Me.SplitContainer4.TabIndex = 0
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer6)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnVerTodas)
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnOcultarTodas)
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnVerUna)
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnOcultarUna)
        Me.SplitContainer5.Size = New System.Drawing.Size(513, 648)
        Me.SplitContainer5.SplitterDistance = 457
        Me.SplitContainer5.TabIndex = 0
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.TDBGUsuariosGrupo)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.KrCancelarGrupo)
        Me.SplitContainer6.Panel2.Controls.Add(Me.KrAceptarGrupo)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cmbDepartamento)
        Me.SplitContainer6.Panel2.Controls.Add(Me.LabelEx1)
        Me.SplitContainer6.Panel2.Controls.Add(Me.LabelEx2)
        Me.SplitContainer6.Panel2.Controls.Add(Me.txtIDGrupo)
        Me.SplitContainer6.Panel2.Controls.Add(Me.txtNombreGrupo)
        Me.SplitContainer6.Size = New System.Drawing.Size(457, 648)
        Me.SplitContainer6.SplitterDistance = 489
        Me.SplitContainer6.TabIndex = 0
        '
        'TDBGUsuariosGrupo
        '
        Me.TDBGUsuariosGrupo.AllowArrows = False
        Me.TDBGUsuariosGrupo.AllowColSelect = False
        Me.TDBGUsuariosGrupo.AllowUpdate = False
        Me.TDBGUsuariosGrupo.AllowUpdateOnBlur = False
        Me.TDBGUsuariosGrupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGUsuariosGrupo.CaptionHeight = 17
        Me.TDBGUsuariosGrupo.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGUsuariosGrupo.CellTipsDelay = 5
        Me.TDBGUsuariosGrupo.ColumnFooters = True
        Me.TDBGUsuariosGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGUsuariosGrupo.ExtendRightColumn = True
        Me.TDBGUsuariosGrupo.FetchRowStyles = True
        Me.TDBGUsuariosGrupo.FilterBar = True
        Me.TDBGUsuariosGrupo.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGUsuariosGrupo.Images.Add(CType(resources.GetObject("TDBGUsuariosGrupo.Images"), System.Drawing.Image))
        Me.TDBGUsuariosGrupo.LinesPerRow = 1
        Me.TDBGUsuariosGrupo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosGrupo.MaintainRowCurrency = True
        Me.TDBGUsuariosGrupo.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGUsuariosGrupo.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGUsuariosGrupo.Name = "TDBGUsuariosGrupo"
        Me.TDBGUsuariosGrupo.PictureHeaderRow = CType(resources.GetObject("TDBGUsuariosGrupo.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGUsuariosGrupo.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosGrupo.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGUsuariosGrupo.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGUsuariosGrupo.PrintInfo.PageSettings = CType(resources.GetObject("TDBGUsuariosGrupo.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGUsuariosGrupo.RowHeight = 15
        Me.TDBGUsuariosGrupo.Size = New System.Drawing.Size(457, 489)
        Me.TDBGUsuariosGrupo.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGUsuariosGrupo.TabIndex = 3
        Me.TDBGUsuariosGrupo.Text = "C1TrueDBGrid2"
        Me.TDBGUsuariosGrupo.PropBag = resources.GetString("TDBGUsuariosGrupo.PropBag")
        '
        'KrCancelarGrupo
        '
        Me.KrCancelarGrupo.Location = New System.Drawing.Point(341, 113)
        Me.KrCancelarGrupo.Name = "KrCancelarGrupo"
        Me.KrCancelarGrupo.Size = New System.Drawing.Size(104, 23)
        Me.KrCancelarGrupo.TabIndex = 110
        Me.KrCancelarGrupo.Values.Text = "Cancelar"
        '
        'KrAceptarGrupo
        '
        Me.KrAceptarGrupo.Location = New System.Drawing.Point(248, 113)
        Me.KrAceptarGrupo.Name = "KrAceptarGrupo"
        Me.KrAceptarGrupo.Size = New System.Drawing.Size(87, 23)
        Me.KrAceptarGrupo.TabIndex = 109
        Me.KrAceptarGrupo.Values.Text = "Aceptar"
        '
        'cmbDepartamento
        '
        Me.cmbDepartamento.BackColor = System.Drawing.Color.White
        Me.cmbDepartamento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbDepartamento.CbBuscarEntidad = Nothing
        Me.cmbDepartamento.CbBuscarPosicion = 0
        Me.cmbDepartamento.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Texto
        Me.cmbDepartamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbDepartamento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbDepartamento.ForeColor = System.Drawing.Color.Black
        Me.cmbDepartamento.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbDepartamento.FormattingEnabled = True
        Me.cmbDepartamento.Items.AddRange(New Object() {"DIRECCION", "ADMINISTRACION", "ENFERMERIA", "MEDICO"})
        Me.cmbDepartamento.Location = New System.Drawing.Point(21, 75)
        Me.cmbDepartamento.Name = "cmbDepartamento"
        Me.cmbDepartamento.Size = New System.Drawing.Size(302, 21)
        Me.cmbDepartamento.TabIndex = 108
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(18, 59)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx1.TabIndex = 107
        Me.LabelEx1.Text = "Departamento"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(18, 11)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(88, 13)
        Me.LabelEx2.TabIndex = 107
        Me.LabelEx2.Text = "Nombre Grupo"
        '
        'txtIDGrupo
        '
        Me.txtIDGrupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIDGrupo.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIDGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDGrupo.CbBuscarEntidad = Nothing
        Me.txtIDGrupo.CbBuscarPosicion = 0
        Me.txtIDGrupo.CbDecimals = CType(2, Byte)
        Me.txtIDGrupo.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtIDGrupo.CbEsRequerido = False
        Me.txtIDGrupo.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtIDGrupo.CbTipoTexto = CLPTextBox.TipTexto.General
        Me.txtIDGrupo.CbUserValues = Nothing
        Me.txtIDGrupo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtIDGrupo.ForeColor = System.Drawing.Color.Red
        Me.txtIDGrupo.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtIDGrupo.Location = New System.Drawing.Point(383, 4)
        Me.txtIDGrupo.Name = "txtIDGrupo"
        Me.txtIDGrupo.ReadOnly = True
        Me.txtIDGrupo.Size = New System.Drawing.Size(34, 20)
        Me.txtIDGrupo.TabIndex = 105
        '
        'txtNombreGrupo
        '
        Me.txtNombreGrupo.BackColor = System.Drawing.Color.White
        Me.txtNombreGrupo.BackColorDisabled = System.Drawing.Color.White
        Me.txtNombreGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreGrupo.CbBuscarEntidad = Nothing
        Me.txtNombreGrupo.CbBuscarPosicion = 0
        Me.txtNombreGrupo.CbDecimals = CType(2, Byte)
        Me.txtNombreGrupo.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNombreGrupo.CbEsRequerido = True
        Me.txtNombreGrupo.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtNombreGrupo.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txtNombreGrupo.CbUserValues = Nothing
        Me.txtNombreGrupo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNombreGrupo.ForeColor = System.Drawing.Color.Black
        Me.txtNombreGrupo.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtNombreGrupo.Location = New System.Drawing.Point(21, 27)
        Me.txtNombreGrupo.Name = "txtNombreGrupo"
        Me.txtNombreGrupo.Size = New System.Drawing.Size(407, 20)
        Me.txtNombreGrupo.TabIndex = 105
        '
        'btnVerTodas
        '
        Me.btnVerTodas.Location = New System.Drawing.Point(8, 303)
        Me.btnVerTodas.Name = "btnVerTodas"
        Me.btnVerTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnVerTodas.StateCommon.Back.Image = CType(resources.GetObject("btnVerTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerTodas.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnVerTodas.StateNormal.Back.Image = CType(resources.GetObject("btnVerTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerTodas.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnVerTodas.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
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
        Me.btnOcultarTodas.Location = New System.Drawing.Point(8, 109)
        Me.btnOcultarTodas.Name = "btnOcultarTodas"
        Me.btnOcultarTodas.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarTodas.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarTodas.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnOcultarTodas.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarTodas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarTodas.StateNormal.Back.ImageAlign = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnOcultarTodas.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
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
        Me.btnVerUna.Location = New System.Drawing.Point(8, 264)
        Me.btnVerUna.Name = "btnVerUna"
        Me.btnVerUna.Size = New System.Drawing.Size(37, 33)
        Me.btnVerUna.StateCommon.Back.Image = CType(resources.GetObject("btnVerUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnVerUna.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnVerUna.StateNormal.Back.Image = CType(resources.GetObject("btnVerUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnVerUna.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnVerUna.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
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
        Me.btnOcultarUna.Location = New System.Drawing.Point(8, 148)
        Me.btnOcultarUna.Name = "btnOcultarUna"
        Me.btnOcultarUna.Size = New System.Drawing.Size(37, 33)
        Me.btnOcultarUna.StateCommon.Back.Image = CType(resources.GetObject("btnOcultarUna.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarUna.StateNormal.Back.Draw = CType(1, ComponentFactory.Krypton.Toolkit.InheritBool)
        Me.btnOcultarUna.StateNormal.Back.GraphicsHint = CType(0, ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint)
        Me.btnOcultarUna.StateNormal.Back.Image = CType(resources.GetObject("btnOcultarUna.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnOcultarUna.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.btnOcultarUna.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.btnOcultarUna.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnOcultarUna.StateNormal.Border.Rounding = 6
        Me.btnOcultarUna.StateNormal.Border.Width = 2
        Me.btnOcultarUna.TabIndex = 55
        Me.btnOcultarUna.Values.Text = ""
        '
        'TDBGUsuariosLibres
        '
        Me.TDBGUsuariosLibres.AllowArrows = False
        Me.TDBGUsuariosLibres.AllowColSelect = False
        Me.TDBGUsuariosLibres.AllowUpdate = False
        Me.TDBGUsuariosLibres.AllowUpdateOnBlur = False
        Me.TDBGUsuariosLibres.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TDBGUsuariosLibres.CaptionHeight = 17
        Me.TDBGUsuariosLibres.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGUsuariosLibres.CellTipsDelay = 5
        Me.TDBGUsuariosLibres.ColumnFooters = True
        Me.TDBGUsuariosLibres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGUsuariosLibres.ExtendRightColumn = True
        Me.TDBGUsuariosLibres.FetchRowStyles = True
        Me.TDBGUsuariosLibres.FilterBar = True
        Me.TDBGUsuariosLibres.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGUsuariosLibres.Images.Add(CType(resources.GetObject("TDBGUsuariosLibres.Images"), System.Drawing.Image))
        Me.TDBGUsuariosLibres.LinesPerRow = 1
        Me.TDBGUsuariosLibres.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosLibres.MaintainRowCurrency = True
        Me.TDBGUsuariosLibres.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGUsuariosLibres.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGUsuariosLibres.Name = "TDBGUsuariosLibres"
        Me.TDBGUsuariosLibres.PictureHeaderRow = CType(resources.GetObject("TDBGUsuariosLibres.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGUsuariosLibres.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGUsuariosLibres.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGUsuariosLibres.PreviewInfo.ZoomFactor = 75.0R
        Me.TDBGUsuariosLibres.PrintInfo.PageSettings = CType(resources.GetObject("TDBGUsuariosLibres.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGUsuariosLibres.RowHeight = 15
        Me.TDBGUsuariosLibres.Size = New System.Drawing.Size(368, 648)
        Me.TDBGUsuariosLibres.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGUsuariosLibres.TabIndex = 2
        Me.TDBGUsuariosLibres.Text = "C1TrueDBGrid3"
        Me.TDBGUsuariosLibres.PropBag = resources.GetString("TDBGUsuariosLibres.PropBag")
        '
        'KryptonPage3
        '
        Me.KryptonPage3.ImageSmall = CType(resources.GetObject("KryptonPage3.ImageSmall"), System.Drawing.Image)
        Me.KryptonPage3.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage3.Name = "KryptonPage3"
        Me.KryptonPage3.Size = New System.Drawing.Size(885, 687)
        Me.KryptonPage3.Text = "Seguridad General"
        Me.KryptonPage3.UniqueName = "41402B88CCAC495B41402B88CCAC495B"
        '
        'FRMAccesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.krNavAccesos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRMAccesos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FRMAccesos"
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
        CType(Me.TDBGPermisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.krGestionUsuariosGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krGestionUsuariosGrupos.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.KrEliiminarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.krModificarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrNuevoGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.TDBGUsuariosGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrCancelarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrAceptarGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarTodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOcultarUna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGUsuariosLibres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents krNavAccesos As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents krControlAccesos As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents krGestionUsuariosGrupos As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage3 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbUsuariosGrupoAccesos As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbGruposAccesos As CLPComboBox.ComboBoxEx
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TRProgramas As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbGruposGestion As CLPComboBox.ComboBoxEx
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents TDBGUsuariosLibres As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblUsuariosGrupoAccesos As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbUsuario As System.Windows.Forms.RadioButton
    Friend WithEvents rbTodoElGrupo As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Protected WithEvents TDBGPermisos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents TDBGUsuariosGrupo As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents KrEliiminarGrupo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents krModificarGrupo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KrNuevoGrupo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents txtIDGrupo As CLPTextBox.TextBoxEx
    Friend WithEvents txtNombreGrupo As CLPTextBox.TextBoxEx
    Friend WithEvents KrCancelarGrupo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KrAceptarGrupo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbDepartamento As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents btnVerTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarTodas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnVerUna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOcultarUna As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
