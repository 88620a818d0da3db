Partial Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamientoNuevo))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TbtnVerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnSoloSesiones = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCrearTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GCCitas = New DevExpress.XtraGrid.GridControl
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDescripcionTrata = New CLPTextBox.TextBoxEx
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.txtHospital = New CLPTextBox.TextBoxEx
        Me.LabelEx15 = New CLPLabel.LabelEx
        Me.txtNumSS = New CLPTextBox.TextBoxEx
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.txtNumHC = New CLPTextBox.TextBoxEx
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.txtMedicoProcedencia = New CLPTextBox.TextBoxEx
        Me.btnActualizaCitasFisio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.LabelEx21 = New CLPLabel.LabelEx
        Me.txtEpisodioClinico = New CLPTextBox.TextBoxEx
        Me.txtObservaciones = New CLPTextBox.TextBoxEx
        Me.btnBuscarEpisodio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtidTratamiento = New CLPTextBox.TextBoxEx
        Me.LabelEx40 = New CLPLabel.LabelEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx44 = New CLPLabel.LabelEx
        Me.txtMedico = New CLPTextBox.TextBoxEx
        Me.txtFisio = New CLPTextBox.TextBoxEx
        Me.LabelEx36 = New CLPLabel.LabelEx
        Me.dtFechaAH = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx55 = New CLPLabel.LabelEx
        Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFechaIQ = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx51 = New CLPLabel.LabelEx
        Me.LabelEx18 = New CLPLabel.LabelEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.dtFecIni = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx17 = New CLPLabel.LabelEx
        Me.txtConcepto = New CLPTextBox.TextBoxEx
        Me.btnBuscarMedico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx23 = New CLPLabel.LabelEx
        Me.txtNumAutorizacion = New CLPTextBox.TextBoxEx
        Me.btnBuscarFisio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx22 = New CLPLabel.LabelEx
        Me.txtNumExpediente = New CLPTextBox.TextBoxEx
        Me.btnBuscarConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtEntidad = New CLPTextBox.TextBoxEx
        Me.txtPaciente = New CLPTextBox.TextBoxEx
        Me.btnNuevaEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnVincularEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoContacto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoDomicilio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.btnBuscarEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.BtnBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.text_24 = New CLPTextBox.TextBoxEx
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnVerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCopiarHoras = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx41 = New CLPLabel.LabelEx
        Me.dtHoras = New CLPDateTimePicker.DateTimePickerEx
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnGenerarCitasAut = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnEstablecerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx31 = New CLPLabel.LabelEx
        Me.LabelEx30 = New CLPLabel.LabelEx
        Me.LabelEx29 = New CLPLabel.LabelEx
        Me.LabelEx28 = New CLPLabel.LabelEx
        Me.LabelEx27 = New CLPLabel.LabelEx
        Me.LabelEx24 = New CLPLabel.LabelEx
        Me.LabelEx26 = New CLPLabel.LabelEx
        Me.TextBoxEx1 = New CLPTextBox.TextBoxEx
        Me.txtNumSesiones = New CLPTextBox.TextBoxEx
        Me.dtDomingo = New CLPDateTimePicker.DateTimePickerEx
        Me.dtSabado = New CLPDateTimePicker.DateTimePickerEx
        Me.dtViernes = New CLPDateTimePicker.DateTimePickerEx
        Me.dtJueves = New CLPDateTimePicker.DateTimePickerEx
        Me.dtMiercoles = New CLPDateTimePicker.DateTimePickerEx
        Me.dtMartes = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx61 = New CLPLabel.LabelEx
        Me.dtLunes = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx25 = New CLPLabel.LabelEx
        Me.btnNuevoEpisodio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.JTab = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.txtContactoEntidad = New CLPTextBox.TextBoxEx
        Me.cmbIVA = New CLPComboBox.ComboBoxEx
        Me.LabelEx16 = New CLPLabel.LabelEx
        Me.LabelEx10 = New CLPLabel.LabelEx
        Me.txtNuevoRazonSoc = New CLPTextBox.TextBoxEx
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.btnCancelarCobro = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.txtLetra = New CLPTextBox.TextBoxEx
        Me.LabelEx14 = New CLPLabel.LabelEx
        Me.cmbTipIdentificador = New CLPComboBox.ComboBoxEx
        Me.LabelEx35 = New CLPLabel.LabelEx
        Me.LabelEx34 = New CLPLabel.LabelEx
        Me.LabelEx11 = New CLPLabel.LabelEx
        Me.LabelEx33 = New CLPLabel.LabelEx
        Me.LabelEx32 = New CLPLabel.LabelEx
        Me.LabelEx8 = New CLPLabel.LabelEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.txtCIP = New CLPTextBox.TextBoxEx
        Me.txtSS = New CLPTextBox.TextBoxEx
        Me.txtApe2Paciente = New CLPTextBox.TextBoxEx
        Me.txtApe1Paciente = New CLPTextBox.TextBoxEx
        Me.txtNomPaciente = New CLPTextBox.TextBoxEx
        Me.txtNumIdentific = New CLPTextBox.TextBoxEx
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkCronico = New System.Windows.Forms.CheckBox
        Me.txtDesEpisodio = New CLPTextBox.TextBoxEx
        Me.LabelEx39 = New CLPLabel.LabelEx
        Me.LabelEx37 = New CLPLabel.LabelEx
        Me.LabelEx38 = New CLPLabel.LabelEx
        Me.dtFecFinEpisodio = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFecIniEpisodio = New CLPDateTimePicker.DateTimePickerEx
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        Me.chkPredeterminado = New System.Windows.Forms.CheckBox
        Me.txtCP = New CLPTextBox.TextBoxEx
        Me.LabelEx47 = New CLPLabel.LabelEx
        Me.txtPoblacion = New CLPTextBox.TextBoxEx
        Me.LabelEx46 = New CLPLabel.LabelEx
        Me.txtDomicilio = New CLPTextBox.TextBoxEx
        Me.LabelEx45 = New CLPLabel.LabelEx
        Me.LabelEx43 = New CLPLabel.LabelEx
        Me.cmbTipProvinciaDom = New CLPComboBox.ComboBoxEx
        Me.cmbTipDomicilio = New CLPComboBox.ComboBoxEx
        Me.LabelEx42 = New CLPLabel.LabelEx
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage
        Me.txtObservacionesContacto = New CLPTextBox.TextBoxEx
        Me.LabelEx50 = New CLPLabel.LabelEx
        Me.txtContacto = New CLPTextBox.TextBoxEx
        Me.LabelEx48 = New CLPLabel.LabelEx
        Me.LabelEx49 = New CLPLabel.LabelEx
        Me.cmbTipContacto = New CLPComboBox.ComboBoxEx
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage
        Me.txtNumHCEntidad = New CLPTextBox.TextBoxEx
        Me.txtidPacienteEntidad = New CLPTextBox.TextBoxEx
        Me.LabelEx53 = New CLPLabel.LabelEx
        Me.LabelEx54 = New CLPLabel.LabelEx
        Me.dtFecFinEntidad = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFecIniEntidad = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx52 = New CLPLabel.LabelEx
        Me.txtNumTarjeta = New CLPTextBox.TextBoxEx
        Me.txtPacienteEntidad = New CLPTextBox.TextBoxEx
        Me.LabelEx19 = New CLPLabel.LabelEx
        Me.LabelEx20 = New CLPLabel.LabelEx
        Me.btnBuscarTodosPacientes = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.gbPacAnexo = New System.Windows.Forms.GroupBox
        Me.txtLetraVincular = New CLPTextBox.TextBoxEx
        Me.LabelEx58 = New CLPLabel.LabelEx
        Me.cmbTipIdentificadorVincular = New CLPComboBox.ComboBoxEx
        Me.LabelEx59 = New CLPLabel.LabelEx
        Me.LabelEx60 = New CLPLabel.LabelEx
        Me.txtNumIdentificVincular = New CLPTextBox.TextBoxEx
        Me.LabelEx56 = New CLPLabel.LabelEx
        Me.LabelEx57 = New CLPLabel.LabelEx
        Me.txtCIPVincular = New CLPTextBox.TextBoxEx
        Me.txtNumSSVincular = New CLPTextBox.TextBoxEx
        Me.txtidPacAnexo = New CLPTextBox.TextBoxEx
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TbtnVerCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSoloSesiones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCrearTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.btnActualizaCitasFisio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarEpisodio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarMedico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarFisio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevaEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVincularEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoContacto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.btnVerCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopiarHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGenerarCitasAut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEstablecerCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoEpisodio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.btnCancelarCobro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        Me.UiTabPage6.SuspendLayout()
        CType(Me.btnBuscarTodosPacientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPacAnexo.SuspendLayout()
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
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1.Panel1, Nothing)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1.Panel2, Nothing)
        Me.SplitContainer1.Size = New System.Drawing.Size(1127, 600)
        Me.SplitContainer1.SplitterDistance = 25
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer1, Nothing)
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TbtnVerCitas)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnSoloSesiones)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnCrearTratamiento)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(1127, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.ToolTipController1.SetSuperTip(Me.KryptonPanelToolBarFicha, Nothing)
        Me.KryptonPanelToolBarFicha.TabIndex = 15
        '
        'TbtnVerCitas
        '
        Me.TbtnVerCitas.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TbtnVerCitas.Location = New System.Drawing.Point(511, 0)
        Me.TbtnVerCitas.Margin = New System.Windows.Forms.Padding(1)
        Me.TbtnVerCitas.Name = "TbtnVerCitas"
        Me.TbtnVerCitas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TbtnVerCitas.Size = New System.Drawing.Size(69, 21)
        Me.TbtnVerCitas.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StateCommon.Back.Image = CType(resources.GetObject("TbtnVerCitas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TbtnVerCitas.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TbtnVerCitas.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StateNormal.Back.Image = CType(resources.GetObject("TbtnVerCitas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TbtnVerCitas.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TbtnVerCitas.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StatePressed.Back.Image = CType(resources.GetObject("TbtnVerCitas.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TbtnVerCitas.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TbtnVerCitas, Nothing)
        Me.TbtnVerCitas.TabIndex = 201
        Me.TbtnVerCitas.Values.Text = "Ver citas"
        Me.TbtnVerCitas.Visible = False
        '
        'btnSoloSesiones
        '
        Me.btnSoloSesiones.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnSoloSesiones.Location = New System.Drawing.Point(133, 2)
        Me.btnSoloSesiones.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSoloSesiones.Name = "btnSoloSesiones"
        Me.btnSoloSesiones.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnSoloSesiones.Size = New System.Drawing.Size(149, 21)
        Me.btnSoloSesiones.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StateCommon.Back.Image = CType(resources.GetObject("btnSoloSesiones.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSoloSesiones.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSoloSesiones.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StateNormal.Back.Image = CType(resources.GetObject("btnSoloSesiones.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnSoloSesiones.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSoloSesiones.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StatePressed.Back.Image = CType(resources.GetObject("btnSoloSesiones.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSoloSesiones.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnSoloSesiones, Nothing)
        Me.btnSoloSesiones.TabIndex = 201
        Me.btnSoloSesiones.Tag = "True"
        Me.ToolTipController1.SetTitle(Me.btnSoloSesiones, "Crear citas Agenda")
        Me.ToolTipController1.SetToolTip(Me.btnSoloSesiones, "Crear las citas que no sean de tipo consulta")
        Me.btnSoloSesiones.Values.Text = "Crear solo SESIONES RHB"
        '
        'btnCrearTratamiento
        '
        Me.btnCrearTratamiento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCrearTratamiento.Location = New System.Drawing.Point(284, 2)
        Me.btnCrearTratamiento.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCrearTratamiento.Name = "btnCrearTratamiento"
        Me.btnCrearTratamiento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnCrearTratamiento.Size = New System.Drawing.Size(187, 21)
        Me.btnCrearTratamiento.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StateCommon.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCrearTratamiento.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnCrearTratamiento.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StateNormal.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnCrearTratamiento.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCrearTratamiento.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StatePressed.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCrearTratamiento.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnCrearTratamiento, Nothing)
        Me.btnCrearTratamiento.TabIndex = 201
        Me.btnCrearTratamiento.Tag = "False"
        Me.ToolTipController1.SetTitle(Me.btnCrearTratamiento, "Crear citas Agenda")
        Me.ToolTipController1.SetToolTip(Me.btnCrearTratamiento, "Crea todo los tipos de cita")
        Me.btnCrearTratamiento.Values.Text = "Crear SESIONES + CONSULTAS"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(75, 2)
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
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TBtnCerrar, Nothing)
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.Location = New System.Drawing.Point(8, 2)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 21)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TBtnAceptar, Nothing)
        Me.TBtnAceptar.TabIndex = 200
        Me.TBtnAceptar.Values.Text = "Aceptar"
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.GCCitas)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevoEpisodio)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel1, Nothing)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnAceptar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.JTab)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel2, Nothing)
        Me.SplitContainer2.Size = New System.Drawing.Size(1127, 571)
        Me.SplitContainer2.SplitterDistance = 432
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2, Nothing)
        Me.SplitContainer2.TabIndex = 0
        '
        'GCCitas
        '
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(667, 248)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(285, 177)
        Me.GCCitas.TabIndex = 423423534
        Me.GCCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitas, Me.LV})
        '
        'GVCitas
        '
        Me.GVCitas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVCitas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVCitas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.Empty.Options.UseBackColor = True
        Me.GVCitas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVCitas.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVCitas.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitas.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.FocusedRow.Options.UseFont = True
        Me.GVCitas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVCitas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitas.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitas.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVCitas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVCitas.Appearance.GroupRow.Options.UseFont = True
        Me.GVCitas.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVCitas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVCitas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVCitas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVCitas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVCitas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitas.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVCitas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.OddRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.OddRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVCitas.Appearance.Preview.Options.UseBackColor = True
        Me.GVCitas.Appearance.Preview.Options.UseForeColor = True
        Me.GVCitas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.Row.Options.UseBackColor = True
        Me.GVCitas.Appearance.Row.Options.UseForeColor = True
        Me.GVCitas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVCitas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVCitas.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitas.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitas.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseFont = True
        Me.GVCitas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVCitas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitas.Appearance.VertLine.Options.UseBackColor = True
        Me.GVCitas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVCitas.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitas.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVCitas.Name = "GVCitas"
        Me.GVCitas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitas.OptionsCustomization.AllowRowSizing = True
        Me.GVCitas.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVCitas.OptionsPrint.AutoWidth = False
        Me.GVCitas.OptionsPrint.ExpandAllGroups = False
        Me.GVCitas.OptionsPrint.PrintDetails = True
        Me.GVCitas.OptionsPrint.PrintFilterInfo = True
        Me.GVCitas.OptionsPrint.UsePrintStyles = True
        Me.GVCitas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVCitas.OptionsSelection.MultiSelect = True
        Me.GVCitas.OptionsView.ColumnAutoWidth = False
        Me.GVCitas.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVCitas.OptionsView.ShowAutoFilterRow = True
        Me.GVCitas.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVCitas.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVCitas.OptionsView.ShowFooter = True
        Me.GVCitas.OptionsView.ShowGroupedColumns = True
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.RowHeight = 22
        Me.GVCitas.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVCitas.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCCitas
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDescripcionTrata)
        Me.GroupBox3.Controls.Add(Me.LabelEx4)
        Me.GroupBox3.Controls.Add(Me.txtHospital)
        Me.GroupBox3.Controls.Add(Me.LabelEx15)
        Me.GroupBox3.Controls.Add(Me.txtNumSS)
        Me.GroupBox3.Controls.Add(Me.LabelEx13)
        Me.GroupBox3.Controls.Add(Me.txtNumHC)
        Me.GroupBox3.Controls.Add(Me.LabelEx6)
        Me.GroupBox3.Controls.Add(Me.txtMedicoProcedencia)
        Me.GroupBox3.Controls.Add(Me.btnActualizaCitasFisio)
        Me.GroupBox3.Controls.Add(Me.LabelEx3)
        Me.GroupBox3.Controls.Add(Me.LabelEx21)
        Me.GroupBox3.Controls.Add(Me.txtEpisodioClinico)
        Me.GroupBox3.Controls.Add(Me.txtObservaciones)
        Me.GroupBox3.Controls.Add(Me.btnBuscarEpisodio)
        Me.GroupBox3.Controls.Add(Me.txtidTratamiento)
        Me.GroupBox3.Controls.Add(Me.LabelEx40)
        Me.GroupBox3.Controls.Add(Me.LabelEx1)
        Me.GroupBox3.Controls.Add(Me.LabelEx44)
        Me.GroupBox3.Controls.Add(Me.txtMedico)
        Me.GroupBox3.Controls.Add(Me.txtFisio)
        Me.GroupBox3.Controls.Add(Me.LabelEx36)
        Me.GroupBox3.Controls.Add(Me.dtFechaAH)
        Me.GroupBox3.Controls.Add(Me.LabelEx55)
        Me.GroupBox3.Controls.Add(Me.dtFecFin)
        Me.GroupBox3.Controls.Add(Me.dtFechaIQ)
        Me.GroupBox3.Controls.Add(Me.LabelEx51)
        Me.GroupBox3.Controls.Add(Me.LabelEx18)
        Me.GroupBox3.Controls.Add(Me.LabelEx7)
        Me.GroupBox3.Controls.Add(Me.dtFecIni)
        Me.GroupBox3.Controls.Add(Me.LabelEx17)
        Me.GroupBox3.Controls.Add(Me.txtConcepto)
        Me.GroupBox3.Controls.Add(Me.btnBuscarMedico)
        Me.GroupBox3.Controls.Add(Me.LabelEx23)
        Me.GroupBox3.Controls.Add(Me.txtNumAutorizacion)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
