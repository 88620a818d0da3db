Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoriaClinica_F_General))
        Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.CMAviso = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolSMItemAviso = New System.Windows.Forms.ToolStripMenuItem
        Me.RectangleShape27 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape28 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape31 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape46 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape32 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape48 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Text_1 = New CLPTextBox.TextBoxEx
        Me.Text_4 = New CLPTextBox.TextBoxEx
        Me.Text_2 = New CLPTextBox.TextBoxEx
        Me.Text_3 = New CLPTextBox.TextBoxEx
        Me.Text_0 = New CLPTextBox.TextBoxEx
        Me.LabelEx112 = New CLPLabel.LabelEx
        Me.LabelEx114 = New CLPLabel.LabelEx
        Me.LabelEx115 = New CLPLabel.LabelEx
        Me.LabelEx116 = New CLPLabel.LabelEx
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnBuscarDiagCie10_medico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarEpisodioClinico_medico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Btnhisdiagnosticomedico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CMTratDiagnosticoMed = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMNuevo = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnBuscarMedicamento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CMMedicamento = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMMedicamento = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnBuscarEpisodioClinico_tratamientofarmacologico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CMTratEpisodioClin = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMNuevoEP = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCopiarTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarEpisodioClinico_prueba = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarEpisodioClinico_exploracionORL = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarEpisodioClinico_exploracionGine = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarEpisodioClinico_exploracionObste = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CMElementoAnalisis = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMElemAnalisis = New System.Windows.Forms.ToolStripMenuItem
        Me.CMRehabilitacion = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMRehabilitacion = New System.Windows.Forms.ToolStripMenuItem
        Me.UiTabPage25 = New Janus.Windows.UI.Tab.UITabPage
        Me.txthisdiagnosticomedico_11 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx142 = New CLPLabel.LabelEx
        Me.txthisdiagnosticomedico_6 = New CLPTextBox.TextBoxEx
        Me.LabelEx145 = New CLPLabel.LabelEx
        Me.LabelEx144 = New CLPLabel.LabelEx
        Me.LabelEx143 = New CLPLabel.LabelEx
        Me.LabelEx141 = New CLPLabel.LabelEx
        Me.LabelEx140 = New CLPLabel.LabelEx
        Me.LabelEx139 = New CLPLabel.LabelEx
        Me.LabelEx138 = New CLPLabel.LabelEx
        Me.txthisdiagnosticomedico_10 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_9 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_8 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_5 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_7 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_4 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_2 = New CLPTextBox.TextBoxEx
        Me.cmbhisdiagnosticomedico_3 = New CLPComboBox.ComboBoxEx
        Me.txthisdiagnosticomedico_1 = New CLPTextBox.TextBoxEx
        Me.txthisdiagnosticomedico_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage26 = New Janus.Windows.UI.Tab.UITabPage
        Me.txthisepisodioclinico_3 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx148 = New CLPLabel.LabelEx
        Me.txthisepisodioclinico_2 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthisepisodioclinico_4 = New CLPCheckBox.CheckBoxEx
        Me.LabelEx147 = New CLPLabel.LabelEx
        Me.LabelEx146 = New CLPLabel.LabelEx
        Me.txthisepisodioclinico_5 = New CLPTextBox.TextBoxEx
        Me.txthisepisodioclinico_1 = New CLPTextBox.TextBoxEx
        Me.txthisepisodioclinico_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage30 = New Janus.Windows.UI.Tab.UITabPage
        Me.txthistratamientofarmacologico_33 = New CLPTextBox.TextBoxEx
        Me.chkhistratamientofarmacologico_22 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_23 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_25 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_24 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelVisadoFin = New CLPLabel.LabelEx
        Me.LabelEx218 = New CLPLabel.LabelEx
        Me.btnCalcularFecha = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx166 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_32 = New CLPTextBox.TextBoxEx
        Me.chkhistratamientofarmacologico_17 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_18 = New CLPTextBox.TextBoxEx
        Me.LabelAlAcostarse = New CLPLabel.LabelEx
        Me.cmbhistratamientofarmacologico_31 = New CLPComboBox.ComboBoxEx
        Me.chkhistratamientofarmacologico_13 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_14 = New CLPTextBox.TextBoxEx
        Me.LabelMerienda = New CLPLabel.LabelEx
        Me.LabelEx222 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_30 = New CLPTextBox.TextBoxEx
        Me.LabelEx221 = New CLPLabel.LabelEx
        Me.LabelEx220 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_29 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_28 = New CLPTextBox.TextBoxEx
        Me.LabelEx219 = New CLPLabel.LabelEx
        Me.LabelEx167 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_4 = New CLPTextBox.TextBoxEx
        Me.chkhistratamientofarmacologico_15 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_11 = New CLPCheckBox.CheckBoxEx
        Me.chkhistratamientofarmacologico_9 = New CLPCheckBox.CheckBoxEx
        Me.txthistratamientofarmacologico_7 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_6 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_16 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_12 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_10 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_19 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_8 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_3 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_2 = New CLPTextBox.TextBoxEx
        Me.LabelEx207 = New CLPLabel.LabelEx
        Me.LabelEx168 = New CLPLabel.LabelEx
        Me.LabelVisadoUlt = New CLPLabel.LabelEx
        Me.LabelFechaFin = New CLPLabel.LabelEx
        Me.LabelEx205 = New CLPLabel.LabelEx
        Me.Label3 = New CLPLabel.LabelEx
        Me.LabelEx201 = New CLPLabel.LabelEx
        Me.Label2 = New CLPLabel.LabelEx
        Me.LabelEx212 = New CLPLabel.LabelEx
        Me.Label1 = New CLPLabel.LabelEx
        Me.LabelEx165 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_5 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_26 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_21 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_20 = New CLPDateTimePicker.DateTimePickerEx
        Me.txthistratamientofarmacologico_1 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_0 = New CLPTextBox.TextBoxEx
        Me.txthistratamientofarmacologico_27 = New CLPTextBox.TextBoxEx
        Me.LabelVisadoIni = New CLPLabel.LabelEx
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LabelEx186 = New CLPLabel.LabelEx
        Me.txthistratamientofarmacologico_34 = New CLPTextBox.TextBoxEx
        Me.LabelEx204 = New CLPLabel.LabelEx
        Me.UiTabPage32 = New Janus.Windows.UI.Tab.UITabPage
        Me.txthisantecedentespersonal_2 = New CLPTextBox.TextBoxEx
        Me.LabelEx171 = New CLPLabel.LabelEx
        Me.txthisantecedentespersonal_3 = New CLPTextBox.TextBoxEx
        Me.LabelEx172 = New CLPLabel.LabelEx
        Me.txthisantecedentespersonal_1 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentespersonal_0 = New CLPTextBox.TextBoxEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.Text_10 = New CLPTextBox.TextBoxEx
        Me.LabelEx21 = New CLPLabel.LabelEx
        Me.Text_6 = New CLPTextBox.TextBoxEx
        Me.LabelEx113 = New CLPLabel.LabelEx
        Me.Text_7 = New CLPTextBox.TextBoxEx
        Me.CMTest = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMNorton = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMBarthel = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMMec35 = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnAvisos = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Text_8 = New CLPTextBox.TextBoxEx
        Me.UiTabPage50 = New Janus.Windows.UI.Tab.UITabPage
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape47 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape45 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Text_9 = New CLPTextBox.TextBoxEx
        Me.LabelEx446 = New CLPLabel.LabelEx
        Me.LabelEx447 = New CLPLabel.LabelEx
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LabelEx527 = New CLPLabel.LabelEx
        Me.Text_5 = New CLPTextBox.TextBoxEx
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.txthisanotacionesinternas_3 = New CLPTextBox.TextBoxEx
        Me.txthisanotacionesinternas_2 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.txthisanotacionesinternas_1 = New CLPTextBox.TextBoxEx
        Me.txthisanotacionesinternas_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx5 = New CLPLabel.LabelEx
        Me.txthisantecedentesginecologicos_3 = New CLPTextBox.TextBoxEx
        Me.LabelEx14 = New CLPLabel.LabelEx
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.txthisantecedentesginecologicos_6 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentesginecologicos_5 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentesginecologicos_4 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentesginecologicos_2 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentesginecologicos_1 = New CLPTextBox.TextBoxEx
        Me.txthisantecedentesginecologicos_0 = New CLPTextBox.TextBoxEx
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx11 = New CLPLabel.LabelEx
        Me.txthispruebassolicitadas_8 = New CLPTextBox.TextBoxEx
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.txthispruebassolicitadas_6 = New CLPTextBox.TextBoxEx
        Me.LabelEx10 = New CLPLabel.LabelEx
        Me.txthispruebassolicitadas_5 = New CLPTextBox.TextBoxEx
        Me.LabelEx8 = New CLPLabel.LabelEx
        Me.cmbhispruebassolicitadas_3 = New CLPComboBox.ComboBoxEx
        Me.txthispruebassolicitadas_4 = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx7 = New CLPLabel.LabelEx
        Me.LabelEx6 = New CLPLabel.LabelEx
        Me.cmbhispruebassolicitadas_2 = New CLPComboBox.ComboBoxEx
        Me.txthispruebassolicitadas_7 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_1 = New CLPTextBox.TextBoxEx
        Me.txthispruebassolicitadas_0 = New CLPTextBox.TextBoxEx
        Me.btnImprimirHistoria = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CmTBtnImprimirHistoria = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GeneralTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EPISelGeneral = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.GinecologicaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EPISelGinecologica = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExploracionORLTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EPISelORL = New System.Windows.Forms.ToolStripMenuItem
        Me.TBtnConsentimientos = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CmTBtnConsentimientos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LabelEx15 = New CLPLabel.LabelEx
        Me.txtEntidad = New CLPTextBox.TextBoxEx
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx19 = New CLPLabel.LabelEx
        Me.txthisexploracionclinicaorl_8 = New CLPTextBox.TextBoxEx
        Me.LabelEx22 = New CLPLabel.LabelEx
        Me.LabelEx18 = New CLPLabel.LabelEx
        Me.LabelEx16 = New CLPLabel.LabelEx
        Me.txthisexploracionclinicaorl_4 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionclinicaorl_5 = New CLPTextBox.TextBoxEx
        Me.LabelEx17 = New CLPLabel.LabelEx
        Me.txthisexploracionclinicaorl_3 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionclinicaorl_6 = New CLPTextBox.TextBoxEx
        Me.LabelEx20 = New CLPLabel.LabelEx
        Me.txthisexploracionclinicaorl_2 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionclinicaorl_1 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionclinicaorl_0 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionclinicaorl_7 = New CLPTextBox.TextBoxEx
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx29 = New CLPLabel.LabelEx
        Me.LabelEx24 = New CLPLabel.LabelEx
        Me.LabelEx23 = New CLPLabel.LabelEx
        Me.txthisexploracionginecologica_5 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionginecologica_3 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionginecologica_2 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionginecologica_1 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionginecologica_0 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionginecologica_4 = New CLPTextBox.TextBoxEx
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage
        Me.LabelEx30 = New CLPLabel.LabelEx
        Me.LabelEx25 = New CLPLabel.LabelEx
        Me.txthisexploracionobstetrica_5 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_7 = New CLPTextBox.TextBoxEx
        Me.LabelEx26 = New CLPLabel.LabelEx
        Me.LabelEx27 = New CLPLabel.LabelEx
        Me.LabelEx28 = New CLPLabel.LabelEx
        Me.txthisexploracionobstetrica_3 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_2 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_0 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_1 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_6 = New CLPTextBox.TextBoxEx
        Me.txthisexploracionobstetrica_4 = New CLPDateTimePicker.DateTimePickerEx
        Me.ObstetricaTStripMItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EPISelObstetrica = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMCombo.SuspendLayout()
        Me.CMAviso.SuspendLayout()
        CType(Me.BtnBuscarDiagCie10_medico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_medico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Btnhisdiagnosticomedico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMTratDiagnosticoMed.SuspendLayout()
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMMedicamento.SuspendLayout()
        CType(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMTratEpisodioClin.SuspendLayout()
        CType(Me.btnCopiarTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_prueba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionORL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionGine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionObste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMElementoAnalisis.SuspendLayout()
        Me.CMRehabilitacion.SuspendLayout()
        Me.UiTabPage25.SuspendLayout()
        Me.UiTabPage26.SuspendLayout()
        Me.UiTabPage30.SuspendLayout()
        CType(Me.btnCalcularFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage32.SuspendLayout()
        Me.CMTest.SuspendLayout()
        CType(Me.BtnAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.btnImprimirHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmTBtnImprimirHistoria.SuspendLayout()
        CType(Me.TBtnConsentimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage4.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        Me.UiTabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Size = New System.Drawing.Size(990, 780)
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_9)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx447)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_0)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_10)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx527)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtEntidad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_8)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx446)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx113)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx21)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx116)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx115)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx114)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelEx112)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Text_1)
        Me.SplitContainer2.Size = New System.Drawing.Size(990, 745)
        Me.SplitContainer2.SplitterDistance = 80
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Size = New System.Drawing.Size(990, 661)
        Me.SplitContainer3.SplitterDistance = 100
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Size = New System.Drawing.Size(990, 100)
        Me.SplitContainer4.SplitterDistance = 203
        '
        'TDBGrid1
        '
        Me.TDBGrid1.AllowColSelect = True
        Me.TDBGrid1.FetchRowStyles = False
        Me.TDBGrid1.Images.Add(CType(resources.GetObject("TDBGrid1.Images"), System.Drawing.Image))
        Me.TDBGrid1.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.TDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGrid1.PreviewInfo.ZoomFactor = 75
        Me.TDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("TDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGrid1.Size = New System.Drawing.Size(783, 100)
        Me.TDBGrid1.SpringMode = True
        Me.TDBGrid1.PropBag = resources.GetString("TDBGrid1.PropBag")
        '
        'JTab
        '
        Me.JTab.Controls.Add(Me.UiTabPage25)
        Me.JTab.Controls.Add(Me.UiTabPage30)
        Me.JTab.Controls.Add(Me.UiTabPage26)
        Me.JTab.Controls.Add(Me.UiTabPage32)
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Controls.Add(Me.UiTabPage2)
        Me.JTab.Controls.Add(Me.UiTabPage3)
        Me.JTab.Controls.Add(Me.UiTabPage4)
        Me.JTab.Controls.Add(Me.UiTabPage5)
        Me.JTab.Controls.Add(Me.UiTabPage6)
        Me.JTab.Size = New System.Drawing.Size(990, 557)
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage25, Me.UiTabPage30, Me.UiTabPage26, Me.UiTabPage32, Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6})
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.WedgeUp
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.JTab.Visible = False
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage6, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage5, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage4, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage3, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage2, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage1, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage32, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage26, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage30, 0)
        Me.JTab.Controls.SetChildIndex(Me.UiTabPage25, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.JTab.Controls.SetChildIndex(Me.btnNuevaRela, 0)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(897, 535)
        Me.btnCancelar.Size = New System.Drawing.Size(60, 25)
        Me.btnCancelar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnCancelar.StateNormal.Border.Rounding = 4
        Me.btnCancelar.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.TabIndex = 12
        Me.btnCancelar.Values.Text = "&Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(830, 535)
        Me.btnAceptar.Size = New System.Drawing.Size(61, 25)
        Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptar.StateNormal.Border.Rounding = 4
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.TabIndex = 12
        Me.btnAceptar.Values.Text = "&Aceptar"
        '
        'btnNuevaRela
        '
        Me.btnNuevaRela.Location = New System.Drawing.Point(750, 535)
        Me.btnNuevaRela.Size = New System.Drawing.Size(74, 25)
        Me.btnNuevaRela.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnNuevaRela.StateNormal.Border.Rounding = 4
        Me.btnNuevaRela.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaRela.TabIndex = 12
        Me.btnNuevaRela.Values.Text = "&Nuevo reg."
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnConsentimientos)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnImprimirHistoria)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.btnCopiarTratamiento)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(990, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Rounded
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.btnCopiarTratamiento, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.btnImprimirHistoria, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnAceptar, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnCerrar, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnNuevo, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnEditar, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnEliminar, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnImprimirCuadricula, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnImprimir, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnGuardar, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnAvisos, 0)
        Me.KryptonPanelToolBarFicha.Controls.SetChildIndex(Me.TBtnConsentimientos, 0)
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 13
        Me.TBtnAceptar.Values.Text = "&Aceptar"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.Location = New System.Drawing.Point(254, 2)
        Me.TBtnEliminar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEliminar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEliminar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEliminar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEliminar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEliminar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEliminar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEliminar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEliminar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEliminar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEliminar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEliminar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEliminar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEliminar.TabIndex = 13
        Me.TBtnEliminar.Values.Text = "Eliminar"
        '
        'TBtnEditar
        '
        Me.TBtnEditar.Size = New System.Drawing.Size(72, 21)
        Me.TBtnEditar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StateCommon.Back.Image = CType(resources.GetObject("TBtnEditar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEditar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StateNormal.Back.Image = CType(resources.GetObject("TBtnEditar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEditar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnEditar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnEditar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnEditar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnEditar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnEditar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnEditar.StatePressed.Back.Image = CType(resources.GetObject("TBtnEditar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnEditar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnEditar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnEditar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnEditar.TabIndex = 13
        Me.TBtnEditar.Values.Text = "Modificar"
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 13
        Me.TBtnNuevo.Values.Text = "&Nuevo"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 13
        Me.TBtnCerrar.Values.Text = "&Cerrar"
        '
        'TBtnImprimirCuadricula
        '
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimirCuadricula.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimirCuadricula.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimirCuadricula.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimirCuadricula.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimirCuadricula.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimirCuadricula.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimirCuadricula.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimirCuadricula.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimirCuadricula.TabIndex = 13
        Me.TBtnImprimirCuadricula.Values.Text = "Herramientas"
        '
        'TBtnImprimir
        '
        Me.TBtnImprimir.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StateCommon.Back.Image = CType(resources.GetObject("TBtnImprimir.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StateNormal.Back.Image = CType(resources.GetObject("TBtnImprimir.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimir.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnImprimir.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnImprimir.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnImprimir.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnImprimir.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnImprimir.StatePressed.Back.Image = CType(resources.GetObject("TBtnImprimir.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnImprimir.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnImprimir.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnImprimir.StateTracking.Back.Image = CType(resources.GetObject("TBtnImprimir.StateTracking.Back.Image"), System.Drawing.Image)
        Me.TBtnImprimir.TabIndex = 13
        Me.TBtnImprimir.Values.Text = "Imprimir"
        '
        'TBtnGuardar
        '
        Me.TBtnGuardar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnGuardar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnGuardar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.True
        Me.TBtnGuardar.StateCommon.Back.Image = CType(resources.GetObject("TBtnGuardar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnGuardar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnGuardar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnGuardar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
