Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrearTratamiento))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TbtnVerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnSoloSesiones = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCrearTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.grNuevoTratamiento = New System.Windows.Forms.GroupBox
        Me.btnCancelarTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnGuardarySeguir = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAceptarTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtTiempoTratRHB = New CLPTextBox.TextBoxEx
        Me.cmbTipTratamientoRHB = New CLPComboBox.ComboBoxEx
        Me.LabelEx66 = New CLPLabel.LabelEx
        Me.LabelEx65 = New CLPLabel.LabelEx
        Me.txtObservacionesTratamiento = New CLPTextBox.TextBoxEx
        Me.LabelEx67 = New CLPLabel.LabelEx
        Me.btnVerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.btnVerAutorizaciones = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAñadirSesiones = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnActualizaCitasFisio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.txtHospital = New CLPTextBox.TextBoxEx
        Me.txtMedicoProcedencia = New CLPTextBox.TextBoxEx
        Me.txtDescripcionTrata = New CLPTextBox.TextBoxEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.txtNumHC = New CLPTextBox.TextBoxEx
        Me.txtidTratamiento = New CLPTextBox.TextBoxEx
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.txtObservaciones = New CLPTextBox.TextBoxEx
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnCopiarHoras = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GCTratamiento = New DevExpress.XtraGrid.GridControl
        Me.GVTratamiento = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.btnEliminarTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx64 = New CLPLabel.LabelEx
        Me.LabelEx41 = New CLPLabel.LabelEx
        Me.dtHoras = New CLPDateTimePicker.DateTimePickerEx
        Me.btnGenerarCitasAut = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnEstablecerCitas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx31 = New CLPLabel.LabelEx
        Me.LabelEx30 = New CLPLabel.LabelEx
        Me.LabelEx29 = New CLPLabel.LabelEx
        Me.LabelEx28 = New CLPLabel.LabelEx
        Me.LabelEx27 = New CLPLabel.LabelEx
        Me.LabelEx24 = New CLPLabel.LabelEx
        Me.LabelEx26 = New CLPLabel.LabelEx
        Me.txtNumSesiones = New CLPTextBox.TextBoxEx
        Me.dtDomingo = New CLPDateTimePicker.DateTimePickerEx
        Me.dtSabado = New CLPDateTimePicker.DateTimePickerEx
        Me.dtViernes = New CLPDateTimePicker.DateTimePickerEx
        Me.dtJueves = New CLPDateTimePicker.DateTimePickerEx
        Me.dtMiercoles = New CLPDateTimePicker.DateTimePickerEx
        Me.dtMartes = New CLPDateTimePicker.DateTimePickerEx
        Me.dtLunes = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx25 = New CLPLabel.LabelEx
        Me.LabelEx40 = New CLPLabel.LabelEx
        Me.txtMedico = New CLPTextBox.TextBoxEx
        Me.txtFisio = New CLPTextBox.TextBoxEx
        Me.LabelEx51 = New CLPLabel.LabelEx
        Me.txtConcepto = New CLPTextBox.TextBoxEx
        Me.btnBuscarMedico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx23 = New CLPLabel.LabelEx
        Me.btnBuscarFisio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx22 = New CLPLabel.LabelEx
        Me.btnBuscarConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx18 = New CLPLabel.LabelEx
        Me.LabelEx17 = New CLPLabel.LabelEx
        Me.LabelEx15 = New CLPLabel.LabelEx
        Me.txtEntidad = New CLPTextBox.TextBoxEx
        Me.txtEpisodioClinico = New CLPTextBox.TextBoxEx
        Me.txtPaciente = New CLPTextBox.TextBoxEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.LabelEx55 = New CLPLabel.LabelEx
        Me.LabelEx36 = New CLPLabel.LabelEx
        Me.LabelEx44 = New CLPLabel.LabelEx
        Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFechaAH = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFechaIQ = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFecIni = New CLPDateTimePicker.DateTimePickerEx
        Me.txtNumAutorizacion = New CLPTextBox.TextBoxEx
        Me.txtNumExpediente = New CLPTextBox.TextBoxEx
        Me.txtNumSS = New CLPTextBox.TextBoxEx
        Me.text_24 = New CLPTextBox.TextBoxEx
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx21 = New CLPLabel.LabelEx
        Me.btnBuscarEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnBuscarEpisodio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.BtnBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtAñadirSesiones = New CLPTextBox.TextBoxEx
        Me.LabelEx61 = New CLPLabel.LabelEx
        Me.LabelEx62 = New CLPLabel.LabelEx
        Me.dtAutSesiones = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx63 = New CLPLabel.LabelEx
        Me.btnNuevoPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoDomicilio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoContacto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnVincularEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevoEpisodio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevaEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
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
        Me.grNuevoTratamiento.SuspendLayout()
        CType(Me.btnCancelarTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGuardarySeguir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptarTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonBorderEdge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonBorderEdge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerAutorizaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAñadirSesiones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnActualizaCitasFisio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.btnCopiarHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEliminarTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGenerarCitasAut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEstablecerCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarMedico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarFisio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarEpisodio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoContacto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVincularEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevoEpisodio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevaEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1203, 600)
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
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonButtonSpec
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(1203, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.LinearVertical
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.LinearVertical
        Me.ToolTipController1.SetSuperTip(Me.KryptonPanelToolBarFicha, Nothing)
        Me.KryptonPanelToolBarFicha.TabIndex = 15
        '
        'TbtnVerCitas
        '
        Me.TbtnVerCitas.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TbtnVerCitas.Location = New System.Drawing.Point(385, 2)
        Me.TbtnVerCitas.Margin = New System.Windows.Forms.Padding(1)
        Me.TbtnVerCitas.Name = "TbtnVerCitas"
        Me.TbtnVerCitas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TbtnVerCitas.Size = New System.Drawing.Size(162, 21)
        Me.TbtnVerCitas.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StateCommon.Back.Image = CType(resources.GetObject("TbtnVerCitas.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TbtnVerCitas.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TbtnVerCitas.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StateNormal.Back.Image = CType(resources.GetObject("TbtnVerCitas.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TbtnVerCitas.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TbtnVerCitas.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TbtnVerCitas.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TbtnVerCitas.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TbtnVerCitas.StatePressed.Back.Image = CType(resources.GetObject("TbtnVerCitas.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TbtnVerCitas.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TbtnVerCitas.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TbtnVerCitas.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TbtnVerCitas.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.TbtnVerCitas, Nothing)
        Me.TbtnVerCitas.TabIndex = 201
        Me.TbtnVerCitas.Tag = "True"
        Me.TbtnVerCitas.Values.Text = "Crear Sesiones Autorizadas"
        '
        'btnSoloSesiones
        '
        Me.btnSoloSesiones.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnSoloSesiones.Location = New System.Drawing.Point(257, 2)
        Me.btnSoloSesiones.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSoloSesiones.Name = "btnSoloSesiones"
        Me.btnSoloSesiones.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnSoloSesiones.Size = New System.Drawing.Size(129, 21)
        Me.btnSoloSesiones.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StateCommon.Back.Image = CType(resources.GetObject("btnSoloSesiones.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnSoloSesiones.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSoloSesiones.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StateNormal.Back.Image = CType(resources.GetObject("btnSoloSesiones.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnSoloSesiones.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnSoloSesiones.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSoloSesiones.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnSoloSesiones.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSoloSesiones.StatePressed.Back.Image = CType(resources.GetObject("btnSoloSesiones.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnSoloSesiones.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnSoloSesiones.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnSoloSesiones.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnSoloSesiones.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnSoloSesiones, Nothing)
        Me.btnSoloSesiones.TabIndex = 201
        Me.btnSoloSesiones.Tag = "True"
        Me.ToolTipController1.SetTitle(Me.btnSoloSesiones, "Crear citas Agenda")
        Me.ToolTipController1.SetToolTip(Me.btnSoloSesiones, "Crear las citas que no sean de tipo consulta")
        Me.btnSoloSesiones.Values.Text = "Crear solo SESIONES"
        '
        'btnCrearTratamiento
        '
        Me.btnCrearTratamiento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCrearTratamiento.Location = New System.Drawing.Point(135, 2)
        Me.btnCrearTratamiento.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCrearTratamiento.Name = "btnCrearTratamiento"
        Me.btnCrearTratamiento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnCrearTratamiento.Size = New System.Drawing.Size(118, 21)
        Me.btnCrearTratamiento.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StateCommon.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StateCommon.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnCrearTratamiento.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCrearTratamiento.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StateNormal.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnCrearTratamiento.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnCrearTratamiento.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCrearTratamiento.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.btnCrearTratamiento.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCrearTratamiento.StatePressed.Back.Image = CType(resources.GetObject("btnCrearTratamiento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnCrearTratamiento.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCrearTratamiento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnCrearTratamiento.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnCrearTratamiento.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.ToolTipController1.SetSuperTip(Me.btnCrearTratamiento, Nothing)
        Me.btnCrearTratamiento.TabIndex = 201
        Me.btnCrearTratamiento.Tag = "False"
        Me.ToolTipController1.SetTitle(Me.btnCrearTratamiento, "Crear citas Agenda")
        Me.ToolTipController1.SetToolTip(Me.btnCrearTratamiento, "Crea todo los tipos de cita")
        Me.btnCrearTratamiento.Values.Text = "Crear citas agenda"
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
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.grNuevoTratamiento)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnVerCitas)
        Me.SplitContainer2.Panel1.Controls.Add(Me.KryptonBorderEdge2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.KryptonBorderEdge1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnVerAutorizaciones)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnAñadirSesiones)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnActualizaCitasFisio)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtAñadirSesiones)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx61)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx62)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dtAutSesiones)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx63)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevoPaciente)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevoDomicilio)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevoContacto)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnVincularEntidad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevoEpisodio)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnNuevaEntidad)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel1, Nothing)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnAceptar)
        Me.SplitContainer2.Panel2.Controls.Add(Me.JTab)
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2.Panel2, Nothing)
        Me.SplitContainer2.Size = New System.Drawing.Size(1203, 571)
        Me.SplitContainer2.SplitterDistance = 432
        Me.ToolTipController1.SetSuperTip(Me.SplitContainer2, Nothing)
        Me.SplitContainer2.TabIndex = 0
        '
        'grNuevoTratamiento
        '
        Me.grNuevoTratamiento.Controls.Add(Me.btnCancelarTratamiento)
        Me.grNuevoTratamiento.Controls.Add(Me.btnGuardarySeguir)
        Me.grNuevoTratamiento.Controls.Add(Me.btnAceptarTratamiento)
        Me.grNuevoTratamiento.Controls.Add(Me.txtTiempoTratRHB)
        Me.grNuevoTratamiento.Controls.Add(Me.cmbTipTratamientoRHB)
        Me.grNuevoTratamiento.Controls.Add(Me.LabelEx66)
        Me.grNuevoTratamiento.Controls.Add(Me.LabelEx65)
        Me.grNuevoTratamiento.Controls.Add(Me.txtObservacionesTratamiento)
        Me.grNuevoTratamiento.Controls.Add(Me.LabelEx67)
        Me.grNuevoTratamiento.Location = New System.Drawing.Point(875, 160)
        Me.grNuevoTratamiento.Name = "grNuevoTratamiento"
        Me.grNuevoTratamiento.Size = New System.Drawing.Size(325, 156)
        Me.ToolTipController1.SetSuperTip(Me.grNuevoTratamiento, Nothing)
        Me.grNuevoTratamiento.TabIndex = 423423542
        Me.grNuevoTratamiento.TabStop = False
        Me.grNuevoTratamiento.Text = "Nuevo Tratamiento"
        Me.grNuevoTratamiento.Visible = False
        '
        'btnCancelarTratamiento
        '
        Me.btnCancelarTratamiento.Location = New System.Drawing.Point(243, 122)
        Me.btnCancelarTratamiento.Name = "btnCancelarTratamiento"
        Me.btnCancelarTratamiento.Size = New System.Drawing.Size(66, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnCancelarTratamiento, Nothing)
        Me.btnCancelarTratamiento.TabIndex = 23
        Me.btnCancelarTratamiento.Values.Text = "Cancelar"
        '
        'btnGuardarySeguir
        '
        Me.btnGuardarySeguir.Location = New System.Drawing.Point(66, 122)
        Me.btnGuardarySeguir.Name = "btnGuardarySeguir"
        Me.btnGuardarySeguir.Size = New System.Drawing.Size(99, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnGuardarySeguir, Nothing)
        Me.btnGuardarySeguir.TabIndex = 22
        Me.btnGuardarySeguir.Values.Text = "Guardar y Seguir"
        '
        'btnAceptarTratamiento
        '
        Me.btnAceptarTratamiento.Location = New System.Drawing.Point(171, 122)
        Me.btnAceptarTratamiento.Name = "btnAceptarTratamiento"
        Me.btnAceptarTratamiento.Size = New System.Drawing.Size(66, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnAceptarTratamiento, Nothing)
        Me.btnAceptarTratamiento.TabIndex = 22
        Me.btnAceptarTratamiento.Values.Text = "Guardar"
        '
        'txtTiempoTratRHB
        '
        Me.txtTiempoTratRHB.BackColor = System.Drawing.Color.White
        Me.txtTiempoTratRHB.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTiempoTratRHB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTiempoTratRHB.CbBuscarEntidad = Nothing
        Me.txtTiempoTratRHB.CbBuscarPosicion = 0
        Me.txtTiempoTratRHB.CbDecimals = CType(2, Byte)
        Me.txtTiempoTratRHB.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTiempoTratRHB.CbEsRequerido = False
        Me.txtTiempoTratRHB.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtTiempoTratRHB.CbTipoTexto = CLPTextBox.TipTexto.Aleatorio
        Me.txtTiempoTratRHB.CbUserValues = Nothing
        Me.txtTiempoTratRHB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTiempoTratRHB.ForeColor = System.Drawing.Color.Black
        Me.txtTiempoTratRHB.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTiempoTratRHB.Location = New System.Drawing.Point(243, 31)
        Me.txtTiempoTratRHB.MaxLength = 50
        Me.txtTiempoTratRHB.Name = "txtTiempoTratRHB"
        Me.txtTiempoTratRHB.Size = New System.Drawing.Size(66, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtTiempoTratRHB, Nothing)
        Me.txtTiempoTratRHB.TabIndex = 423423542
        Me.txtTiempoTratRHB.Tag = "1"
        '
        'cmbTipTratamientoRHB
        '
        Me.cmbTipTratamientoRHB.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipTratamientoRHB.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipTratamientoRHB.BackColor = System.Drawing.Color.White
        Me.cmbTipTratamientoRHB.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipTratamientoRHB.CbBuscarEntidad = "TipTratamientoRHB"
        Me.cmbTipTratamientoRHB.CbBuscarPosicion = 0
        Me.cmbTipTratamientoRHB.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Aleatorio
        Me.cmbTipTratamientoRHB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipTratamientoRHB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipTratamientoRHB.ForeColor = System.Drawing.Color.Black
        Me.cmbTipTratamientoRHB.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipTratamientoRHB.FormattingEnabled = True
        Me.cmbTipTratamientoRHB.Location = New System.Drawing.Point(25, 30)
        Me.cmbTipTratamientoRHB.Name = "cmbTipTratamientoRHB"
        Me.cmbTipTratamientoRHB.Size = New System.Drawing.Size(212, 21)
        Me.ToolTipController1.SetSuperTip(Me.cmbTipTratamientoRHB, Nothing)
        Me.cmbTipTratamientoRHB.TabIndex = 423423540
        Me.cmbTipTratamientoRHB.Tag = "1"
        '
        'LabelEx66
        '
        Me.LabelEx66.AutoSize = True
        Me.LabelEx66.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx66.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx66.Location = New System.Drawing.Point(252, 14)
        Me.LabelEx66.Name = "LabelEx66"
        Me.LabelEx66.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx66, Nothing)
        Me.LabelEx66.TabIndex = 423423541
        Me.LabelEx66.Text = "Tiempo"
        '
        'LabelEx65
        '
        Me.LabelEx65.AutoSize = True
        Me.LabelEx65.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx65.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx65.Location = New System.Drawing.Point(22, 14)
        Me.LabelEx65.Name = "LabelEx65"
        Me.LabelEx65.Size = New System.Drawing.Size(64, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx65, Nothing)
        Me.LabelEx65.TabIndex = 423423541
        Me.LabelEx65.Text = "Tipo  Trat."
        '
        'txtObservacionesTratamiento
        '
        Me.txtObservacionesTratamiento.BackColor = System.Drawing.Color.White
        Me.txtObservacionesTratamiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtObservacionesTratamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservacionesTratamiento.CbBuscarEntidad = Nothing
        Me.txtObservacionesTratamiento.CbBuscarPosicion = 0
        Me.txtObservacionesTratamiento.CbDecimals = CType(2, Byte)
        Me.txtObservacionesTratamiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtObservacionesTratamiento.CbEsRequerido = False
        Me.txtObservacionesTratamiento.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtObservacionesTratamiento.CbTipoTexto = CLPTextBox.TipTexto.Aleatorio
        Me.txtObservacionesTratamiento.CbUserValues = Nothing
        Me.txtObservacionesTratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservacionesTratamiento.ForeColor = System.Drawing.Color.Black
        Me.txtObservacionesTratamiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtObservacionesTratamiento.Location = New System.Drawing.Point(25, 71)
        Me.txtObservacionesTratamiento.MaxLength = 50
        Me.txtObservacionesTratamiento.Multiline = True
        Me.txtObservacionesTratamiento.Name = "txtObservacionesTratamiento"
        Me.txtObservacionesTratamiento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesTratamiento.Size = New System.Drawing.Size(284, 45)
        Me.ToolTipController1.SetSuperTip(Me.txtObservacionesTratamiento, Nothing)
        Me.txtObservacionesTratamiento.TabIndex = 3
        Me.txtObservacionesTratamiento.Tag = "1"
        '
        'LabelEx67
        '
        Me.LabelEx67.AutoSize = True
        Me.LabelEx67.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx67.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx67.Location = New System.Drawing.Point(22, 54)
        Me.LabelEx67.Name = "LabelEx67"
        Me.LabelEx67.Size = New System.Drawing.Size(90, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx67, Nothing)
        Me.LabelEx67.TabIndex = 423423543
        Me.LabelEx67.Text = "Observaciones"
        '
        'btnVerCitas
        '
        Me.btnVerCitas.Location = New System.Drawing.Point(881, 13)
        Me.btnVerCitas.Name = "btnVerCitas"
        Me.btnVerCitas.Size = New System.Drawing.Size(63, 32)
        Me.ToolTipController1.SetSuperTip(Me.btnVerCitas, Nothing)
        Me.btnVerCitas.TabIndex = 423423509
        Me.btnVerCitas.Values.Text = "Ver citas"
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(881, 322)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(309, 1)
        Me.ToolTipController1.SetSuperTip(Me.KryptonBorderEdge2, Nothing)
        Me.KryptonBorderEdge2.TabIndex = 423423541
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(875, 147)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(309, 1)
        Me.ToolTipController1.SetSuperTip(Me.KryptonBorderEdge1, Nothing)
        Me.KryptonBorderEdge1.TabIndex = 423423540
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
