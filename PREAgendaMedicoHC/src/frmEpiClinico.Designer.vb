Partial Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txthisdatosclinicos_13 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx35 = New CLPLabel.LabelEx
        Me.LabelEx34 = New CLPLabel.LabelEx
        Me.txthisdatosclinicos_16 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_12 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_11 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_10 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_9 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_8 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_7 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_6 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_5 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_4 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_3 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_2 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_0 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_1 = New CLPTextBox.TextBoxEx
        Me.txthisdatosclinicos_14 = New CLPTextBox.TextBoxEx
        Me.LabelEx33 = New CLPLabel.LabelEx
        Me.LabelEx32 = New CLPLabel.LabelEx
        Me.LabelEx31 = New CLPLabel.LabelEx
        Me.LabelEx30 = New CLPLabel.LabelEx
        Me.LabelEx29 = New CLPLabel.LabelEx
        Me.LabelEx28 = New CLPLabel.LabelEx
        Me.LabelEx27 = New CLPLabel.LabelEx
        Me.LabelEx26 = New CLPLabel.LabelEx
        Me.LabelEx36 = New CLPLabel.LabelEx
        Me.LabelEx25 = New CLPLabel.LabelEx
        Me.LabelEx24 = New CLPLabel.LabelEx
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.txthispruebassolicitadas_6 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_5 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_7 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_1 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_0 = New CLPTextBox.TextBoxEx
        Me.LabelEx10 = New CLPLabel.LabelEx
        Me.LabelEx8 = New CLPLabel.LabelEx
        Me.cmbhispruebassolicitadas_3 = New CLPComboBox.ComboBoxEx
        Me.txthispruebassolicitadas_4 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.LabelEx11 = New CLPLabel.LabelEx
        Me.cmbhispruebassolicitadas_2 = New CLPComboBox.ComboBoxEx
        Me.LabelEx14 = New CLPLabel.LabelEx
        Me.txthisanotacionesinternas_3 = New CLPTextBox.TextBoxEx
        Me.txthisanotacionesinternas_1 = New CLPTextBox.TextBoxEx
        Me.txthisanotacionesinternas_0 = New CLPTextBox.TextBoxEx
        Me.txthisanotacionesinternas_2 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx15 = New CLPLabel.LabelEx
        Me.txthisantecedentespersonal_2 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentespersonal_3 = New CLPTextBox.TextBoxEx
        Me.LabelEx171 = New CLPLabel.LabelEx
        Me.LabelEx172 = New CLPLabel.LabelEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.TextBoxEx1 = New CLPTextBox.TextBoxEx
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.TextBoxEx2 = New CLPTextBox.TextBoxEx
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lblPersonal = New System.Windows.Forms.Label
        Me.TBtnImprimirCuadricula = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEditar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEntidad = New System.Windows.Forms.Label
        Me.lblEdad = New System.Windows.Forms.Label
        Me.lblPaciente = New System.Windows.Forms.Label
        Me.btnImprimirInforme = New System.Windows.Forms.Button
        Me.btnAntecedentes = New System.Windows.Forms.Button
        Me.btnHistoriaDigital = New System.Windows.Forms.Button
        Me.btnAlergias = New System.Windows.Forms.Button
        Me.btnEliminarEvolucion = New System.Windows.Forms.Button
        Me.chkEpiReumen = New CLPCheckBox.CheckBoxEx
        Me.chkEpiCronico = New CLPCheckBox.CheckBoxEx
        Me.txtEpiEpisodio = New System.Windows.Forms.TextBox
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.dtEpiFecIni = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.dtEpiFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GCHistorico = New DevExpress.XtraGrid.GridControl
        Me.GVHistorico = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutView3 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.btnCancelarFicha = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAceptarFicha = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.JTab = New Janus.Windows.UI.Tab.UITab
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNuevaRela = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.HCEpiEvolucion = New Janus.Windows.UI.Tab.UITabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.dtEvoFecha = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.txtEvoEvolucion = New System.Windows.Forms.TextBox
        Me.txtEvoExploracion = New System.Windows.Forms.TextBox
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.btnImpReceta = New System.Windows.Forms.Button
        Me.chkVistaPrevia = New CLPCheckBox.CheckBoxEx
        Me.chkImprimirTodas = New CLPCheckBox.CheckBoxEx
        Me.chkImprimirAlGuardar = New CLPCheckBox.CheckBoxEx
        Me.LabelEx43 = New CLPLabel.LabelEx
        Me.txtTraOrdenDispensacion = New CLPTextBox.TextBoxEx
        Me.btnGuardarySeguir = New System.Windows.Forms.Button
        Me.btnImprimirReceta = New System.Windows.Forms.Button
        Me.dtTraFecDispensacion = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx22 = New CLPLabel.LabelEx
        Me.LabelEx21 = New CLPLabel.LabelEx
        Me.LabelEx19 = New CLPLabel.LabelEx
        Me.LabelEx20 = New CLPLabel.LabelEx
        Me.LabelEx18 = New CLPLabel.LabelEx
        Me.txtTraUnidades = New CLPTextBox.TextBoxEx
        Me.LabelEx17 = New CLPLabel.LabelEx
        Me.txtTraDuracion = New CLPTextBox.TextBoxEx
        Me.txtTraPauta = New CLPTextBox.TextBoxEx
        Me.txtTraNumEnvases = New CLPTextBox.TextBoxEx
        Me.txtTraPosologia = New CLPTextBox.TextBoxEx
        Me.LabelEx16 = New CLPLabel.LabelEx
        Me.txtTraMedicamento = New CLPTextBox.TextBoxEx
        Me.txtTraInfoPaciente = New CLPTextBox.TextBoxEx
        Me.LabelEx42 = New CLPLabel.LabelEx
        Me.txtTraInfoFarmaceutico = New CLPTextBox.TextBoxEx
        Me.LabelEx23 = New CLPLabel.LabelEx
        Me.txtTraObservaciones = New CLPTextBox.TextBoxEx
        Me.LabelEx218 = New CLPLabel.LabelEx
        Me.BtnBuscarMedicamento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txthistratamientofarmacologico_7 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_6 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_8 = New CLPTextBox.TextBoxEx
        Me.LabelEx207 = New CLPLabel.LabelEx
        Me.LabelEx168 = New CLPLabel.LabelEx
        Me.LabelEx212 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_5 = New CLPTextBox.TextBoxEx
        Me.HCEpiDiagnostico = New Janus.Windows.UI.Tab.UITabPage
        Me.txthisdiagnosticomedico_11 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx142 = New CLPLabel.LabelEx
        Me.txthisdiagnosticomedico_6 = New CLPTextBox.TextBoxEx
        Me.BtnBuscarDiagCie10_medico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx145 = New CLPLabel.LabelEx
        Me.LabelEx144 = New CLPLabel.LabelEx
        Me.LabelEx139 = New CLPLabel.LabelEx
        Me.LabelEx138 = New CLPLabel.LabelEx
        Me.txthisdiagnosticomedico_7 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_4 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_2 = New CLPTextBox.TextBoxEx
        Me.cmbhisdiagnosticomedico_3 = New CLPComboBox.ComboBoxEx
        Me.txthisdiagnosticomedico_1 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx37 = New CLPLabel.LabelEx
        Me.TextBoxEx10 = New CLPTextBox.TextBoxEx
        Me.LabelEx38 = New CLPLabel.LabelEx
        Me.TextBoxEx11 = New CLPTextBox.TextBoxEx
        Me.LabelEx39 = New CLPLabel.LabelEx
        Me.ComboBoxEx1 = New CLPComboBox.ComboBoxEx
        Me.DateTimePickerEx2 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx40 = New CLPLabel.LabelEx
        Me.LabelEx41 = New CLPLabel.LabelEx
        Me.ComboBoxEx2 = New CLPComboBox.ComboBoxEx
        Me.TextBoxEx12 = New CLPTextBox.TextBoxEx
        Me.TextBoxEx13 = New CLPTextBox.TextBoxEx
        Me.TextBoxEx14 = New CLPTextBox.TextBoxEx
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HCEpiEvolucion.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HCEpiDiagnostico.SuspendLayout()
        CType(Me.BtnBuscarDiagCie10_medico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txthisdatosclinicos_13
        '
        Me.txthisdatosclinicos_13.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_13.CustomFormat = "dd/MM/yyyy"
        Me.txthisdatosclinicos_13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_13.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txthisdatosclinicos_13.Location = New System.Drawing.Point(65, 14)
        Me.txthisdatosclinicos_13.Name = "txthisdatosclinicos_13"
        Me.txthisdatosclinicos_13.Size = New System.Drawing.Size(94, 20)
        Me.txthisdatosclinicos_13.TabIndex = 453
        Me.txthisdatosclinicos_13.Tag = "13"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx35.Location = New System.Drawing.Point(22, 17)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(49, 13)
        Me.LabelEx35.TabIndex = 454
        Me.LabelEx35.Text = "Fecha : "
        '
        'LabelEx34
        '
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx34.Location = New System.Drawing.Point(22, 114)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx34.TabIndex = 452
        Me.LabelEx34.Text = "Observaciones"
        '
        'txthisdatosclinicos_16
        '
        Me.txthisdatosclinicos_16.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_16.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_16.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_16.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_16.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_16.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_16.CbEsRequerido = False
        Me.txthisdatosclinicos_16.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_16.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_16.CbUserValues = Nothing
        Me.txthisdatosclinicos_16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_16.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_16.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_16.Location = New System.Drawing.Point(25, 130)
        Me.txthisdatosclinicos_16.Multiline = True
        Me.txthisdatosclinicos_16.Name = "txthisdatosclinicos_16"
        Me.txthisdatosclinicos_16.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_16.Size = New System.Drawing.Size(724, 80)
        Me.txthisdatosclinicos_16.TabIndex = 451
        Me.txthisdatosclinicos_16.Tag = "16"
        '
        'txthisdatosclinicos_12
        '
        Me.txthisdatosclinicos_12.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_12.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_12.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_12.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_12.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_12.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_12.CbEsRequerido = False
        Me.txthisdatosclinicos_12.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_12.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_12.CbUserValues = Nothing
        Me.txthisdatosclinicos_12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_12.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_12.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_12.Location = New System.Drawing.Point(703, 88)
        Me.txthisdatosclinicos_12.Name = "txthisdatosclinicos_12"
        Me.txthisdatosclinicos_12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_12.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_12.TabIndex = 449
        Me.txthisdatosclinicos_12.Tag = "12"
        '
        'txthisdatosclinicos_11
        '
        Me.txthisdatosclinicos_11.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_11.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_11.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_11.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_11.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_11.CbEsRequerido = False
        Me.txthisdatosclinicos_11.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_11.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_11.CbUserValues = Nothing
        Me.txthisdatosclinicos_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_11.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_11.Location = New System.Drawing.Point(549, 88)
        Me.txthisdatosclinicos_11.Name = "txthisdatosclinicos_11"
        Me.txthisdatosclinicos_11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_11.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_11.TabIndex = 447
        Me.txthisdatosclinicos_11.Tag = "11"
        '
        'txthisdatosclinicos_10
        '
        Me.txthisdatosclinicos_10.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_10.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_10.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_10.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_10.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_10.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_10.CbEsRequerido = False
        Me.txthisdatosclinicos_10.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_10.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_10.CbUserValues = Nothing
        Me.txthisdatosclinicos_10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_10.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_10.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_10.Location = New System.Drawing.Point(392, 88)
        Me.txthisdatosclinicos_10.Name = "txthisdatosclinicos_10"
        Me.txthisdatosclinicos_10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_10.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_10.TabIndex = 445
        Me.txthisdatosclinicos_10.Tag = "10"
        '
        'txthisdatosclinicos_9
        '
        Me.txthisdatosclinicos_9.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_9.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_9.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_9.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_9.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_9.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_9.CbEsRequerido = False
        Me.txthisdatosclinicos_9.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_9.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_9.CbUserValues = Nothing
        Me.txthisdatosclinicos_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_9.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_9.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_9.Location = New System.Drawing.Point(209, 88)
        Me.txthisdatosclinicos_9.Name = "txthisdatosclinicos_9"
        Me.txthisdatosclinicos_9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_9.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_9.TabIndex = 443
        Me.txthisdatosclinicos_9.Tag = "9"
        '
        'txthisdatosclinicos_8
        '
        Me.txthisdatosclinicos_8.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_8.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_8.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_8.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_8.CbEsRequerido = False
        Me.txthisdatosclinicos_8.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_8.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_8.CbUserValues = Nothing
        Me.txthisdatosclinicos_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_8.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_8.Location = New System.Drawing.Point(85, 88)
        Me.txthisdatosclinicos_8.Name = "txthisdatosclinicos_8"
        Me.txthisdatosclinicos_8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_8.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_8.TabIndex = 441
        Me.txthisdatosclinicos_8.Tag = "8"
        '
        'txthisdatosclinicos_7
        '
        Me.txthisdatosclinicos_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_7.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_7.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_7.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_7.CbEsRequerido = False
        Me.txthisdatosclinicos_7.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_7.CbTipoTexto = CLPTextBox.TipTexto.Igual_A_Cero
        Me.txthisdatosclinicos_7.CbUserValues = Nothing
        Me.txthisdatosclinicos_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_7.ForeColor = System.Drawing.Color.Red
        Me.txthisdatosclinicos_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_7.Location = New System.Drawing.Point(703, 55)
        Me.txthisdatosclinicos_7.Name = "txthisdatosclinicos_7"
        Me.txthisdatosclinicos_7.ReadOnly = True
        Me.txthisdatosclinicos_7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_7.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_7.TabIndex = 439
        Me.txthisdatosclinicos_7.Tag = "7"
        '
        'txthisdatosclinicos_6
        '
        Me.txthisdatosclinicos_6.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_6.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_6.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_6.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_6.CbEsRequerido = False
        Me.txthisdatosclinicos_6.CbFormat = CLPTextBox.tbFormats.Menor_Que
        Me.txthisdatosclinicos_6.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_6.CbUserValues = Nothing
        Me.txthisdatosclinicos_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_6.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_6.Location = New System.Drawing.Point(623, 55)
        Me.txthisdatosclinicos_6.Name = "txthisdatosclinicos_6"
        Me.txthisdatosclinicos_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_6.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_6.TabIndex = 437
        Me.txthisdatosclinicos_6.Tag = "6"
        '
        'txthisdatosclinicos_5
        '
        Me.txthisdatosclinicos_5.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_5.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_5.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_5.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_5.CbEsRequerido = False
        Me.txthisdatosclinicos_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_5.CbUserValues = Nothing
        Me.txthisdatosclinicos_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_5.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_5.Location = New System.Drawing.Point(499, 55)
        Me.txthisdatosclinicos_5.Name = "txthisdatosclinicos_5"
        Me.txthisdatosclinicos_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_5.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_5.TabIndex = 435
        Me.txthisdatosclinicos_5.Tag = "5"
        '
        'txthisdatosclinicos_4
        '
        Me.txthisdatosclinicos_4.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_4.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_4.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_4.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_4.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_4.CbEsRequerido = False
        Me.txthisdatosclinicos_4.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_4.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_4.CbUserValues = Nothing
        Me.txthisdatosclinicos_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_4.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_4.Location = New System.Drawing.Point(392, 55)
        Me.txthisdatosclinicos_4.Name = "txthisdatosclinicos_4"
        Me.txthisdatosclinicos_4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_4.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_4.TabIndex = 431
        Me.txthisdatosclinicos_4.Tag = "4"
        '
        'txthisdatosclinicos_3
        '
        Me.txthisdatosclinicos_3.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_3.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_3.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_3.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_3.CbEsRequerido = False
        Me.txthisdatosclinicos_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_3.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_3.CbUserValues = Nothing
        Me.txthisdatosclinicos_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_3.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_3.Location = New System.Drawing.Point(209, 53)
        Me.txthisdatosclinicos_3.Name = "txthisdatosclinicos_3"
        Me.txthisdatosclinicos_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_3.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_3.TabIndex = 432
        Me.txthisdatosclinicos_3.Tag = "3"
        '
        'txthisdatosclinicos_2
        '
        Me.txthisdatosclinicos_2.BackColor = System.Drawing.Color.White
        Me.txthisdatosclinicos_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_2.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_2.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_2.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_2.CbEsRequerido = False
        Me.txthisdatosclinicos_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_2.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthisdatosclinicos_2.CbUserValues = Nothing
        Me.txthisdatosclinicos_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_2.ForeColor = System.Drawing.Color.Black
        Me.txthisdatosclinicos_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_2.Location = New System.Drawing.Point(85, 55)
        Me.txthisdatosclinicos_2.Name = "txthisdatosclinicos_2"
        Me.txthisdatosclinicos_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdatosclinicos_2.Size = New System.Drawing.Size(46, 20)
        Me.txthisdatosclinicos_2.TabIndex = 429
        Me.txthisdatosclinicos_2.Tag = "2"
        '
        'txthisdatosclinicos_0
        '
        Me.txthisdatosclinicos_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_0.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_0.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_0.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_0.CbEsRequerido = False
        Me.txthisdatosclinicos_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_0.CbTipoTexto = CLPTextBox.TipTexto.Igual_A_Cero
        Me.txthisdatosclinicos_0.CbUserValues = Nothing
        Me.txthisdatosclinicos_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_0.ForeColor = System.Drawing.Color.Red
        Me.txthisdatosclinicos_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_0.Location = New System.Drawing.Point(558, 190)
        Me.txthisdatosclinicos_0.Name = "txthisdatosclinicos_0"
        Me.txthisdatosclinicos_0.ReadOnly = True
        Me.txthisdatosclinicos_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisdatosclinicos_0.TabIndex = 428
        Me.txthisdatosclinicos_0.Tag = "0"
        '
        'txthisdatosclinicos_1
        '
        Me.txthisdatosclinicos_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_1.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_1.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_1.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_1.CbEsRequerido = False
        Me.txthisdatosclinicos_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_1.CbTipoTexto = CLPTextBox.TipTexto.Igual_A_Cero
        Me.txthisdatosclinicos_1.CbUserValues = Nothing
        Me.txthisdatosclinicos_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_1.ForeColor = System.Drawing.Color.Red
        Me.txthisdatosclinicos_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_1.Location = New System.Drawing.Point(632, 190)
        Me.txthisdatosclinicos_1.Name = "txthisdatosclinicos_1"
        Me.txthisdatosclinicos_1.ReadOnly = True
        Me.txthisdatosclinicos_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisdatosclinicos_1.TabIndex = 427
        Me.txthisdatosclinicos_1.Tag = "1"
        '
        'txthisdatosclinicos_14
        '
        Me.txthisdatosclinicos_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdatosclinicos_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdatosclinicos_14.CbBuscarEntidad = Nothing
        Me.txthisdatosclinicos_14.CbBuscarPosicion = 0
        Me.txthisdatosclinicos_14.CbDecimals = CType(2, Byte)
        Me.txthisdatosclinicos_14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdatosclinicos_14.CbEsRequerido = False
        Me.txthisdatosclinicos_14.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdatosclinicos_14.CbTipoTexto = CLPTextBox.TipTexto.Igual_A_Cero
        Me.txthisdatosclinicos_14.CbUserValues = Nothing
        Me.txthisdatosclinicos_14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdatosclinicos_14.ForeColor = System.Drawing.Color.Red
        Me.txthisdatosclinicos_14.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdatosclinicos_14.Location = New System.Drawing.Point(685, 190)
        Me.txthisdatosclinicos_14.Name = "txthisdatosclinicos_14"
        Me.txthisdatosclinicos_14.ReadOnly = True
        Me.txthisdatosclinicos_14.Size = New System.Drawing.Size(37, 20)
        Me.txthisdatosclinicos_14.TabIndex = 426
        Me.txthisdatosclinicos_14.Tag = "14"
        '
        'LabelEx33
        '
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx33.Location = New System.Drawing.Point(629, 90)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(70, 13)
        Me.LabelEx33.TabIndex = 450
        Me.LabelEx33.Text = "Acido Urico"
        '
        'LabelEx32
        '
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx32.Location = New System.Drawing.Point(481, 90)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx32.TabIndex = 448
        Me.LabelEx32.Text = "Colesterol"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(275, 90)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(111, 13)
        Me.LabelEx31.TabIndex = 446
        Me.LabelEx31.Text = "Hemoglobina Glico"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(150, 90)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx30.TabIndex = 444
        Me.LabelEx30.Text = "Glucemia"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(41, 90)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx29.TabIndex = 442
        Me.LabelEx29.Text = "Sat O2"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(673, 57)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(29, 13)
        Me.LabelEx28.TabIndex = 440
        Me.LabelEx28.Text = "IMC"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(546, 58)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(77, 13)
        Me.LabelEx27.TabIndex = 438
        Me.LabelEx27.Text = "Talla Metros"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(447, 57)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx26.TabIndex = 436
        Me.LabelEx26.Text = "Peso kg"
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx36.Location = New System.Drawing.Point(266, 58)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(120, 13)
        Me.LabelEx36.TabIndex = 433
        Me.LabelEx36.Text = "Frecuencia Cardiaca"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(149, 58)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(54, 13)
        Me.LabelEx25.TabIndex = 434
        Me.LabelEx25.Text = "TA Diast"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(39, 58)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(46, 13)
        Me.LabelEx24.TabIndex = 430
        Me.LabelEx24.Text = "TA Sist"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(20, 230)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx5.TabIndex = 399
        Me.LabelEx5.Text = "Resultado"
        '
        'txthispruebassolicitadas_6
        '
        Me.txthispruebassolicitadas_6.BackColor = System.Drawing.Color.White
        Me.txthispruebassolicitadas_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_6.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_6.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_6.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_6.CbEsRequerido = False
        Me.txthispruebassolicitadas_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_6.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthispruebassolicitadas_6.CbUserValues = Nothing
        Me.txthispruebassolicitadas_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_6.ForeColor = System.Drawing.Color.Black
        Me.txthispruebassolicitadas_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_6.Location = New System.Drawing.Point(23, 246)
        Me.txthispruebassolicitadas_6.Multiline = True
        Me.txthispruebassolicitadas_6.Name = "txthispruebassolicitadas_6"
        Me.txthispruebassolicitadas_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthispruebassolicitadas_6.Size = New System.Drawing.Size(724, 80)
        Me.txthispruebassolicitadas_6.TabIndex = 398
        Me.txthispruebassolicitadas_6.Tag = "6"
        '
        'txthispruebassolicitadas_5
        '
        Me.txthispruebassolicitadas_5.BackColor = System.Drawing.Color.White
        Me.txthispruebassolicitadas_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthispruebassolicitadas_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthispruebassolicitadas_5.CbBuscarEntidad = Nothing
        Me.txthispruebassolicitadas_5.CbBuscarPosicion = 0
        Me.txthispruebassolicitadas_5.CbDecimals = CType(2, Byte)
        Me.txthispruebassolicitadas_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthispruebassolicitadas_5.CbEsRequerido = False
        Me.txthispruebassolicitadas_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthispruebassolicitadas_5.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txthispruebassolicitadas_5.CbUserValues = Nothing
        Me.txthispruebassolicitadas_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthispruebassolicitadas_5.ForeColor = System.Drawing.Color.Black
        Me.txthispruebassolicitadas_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthispruebassolicitadas_5.Location = New System.Drawing.Point(22, 147)
        Me.txthispruebassolicitadas_5.Multiline = True
        Me.txthispruebassolicitadas_5.Name = "txthispruebassolicitadas_5"
        Me.txthispruebassolicitadas_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthispruebassolicitadas_5.Size = New System.Drawing.Size(724, 80)
        Me.txthispruebassolicitadas_5.TabIndex = 396
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
