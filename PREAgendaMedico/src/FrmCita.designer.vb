Partial Class frmCita
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCita))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.rbCopagoNo = New System.Windows.Forms.RadioButton
        Me.rbCopagoSi = New System.Windows.Forms.RadioButton
        Me.TBtnCrearTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtTarjeta = New ClpTextBox.TextBoxEx
        Me.gbDocumentos = New System.Windows.Forms.GroupBox
        Me.cmbTipDocEntidad = New ClpComboBox.ComboBoxEx
        Me.LabelEx21 = New ClpLabel.LabelEx
        Me.cmdVerDocumento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cmbDocumentosEntidad = New ClpComboBox.ComboBoxEx
        Me.LabelEx20 = New ClpLabel.LabelEx
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GCConceptos = New DevExpress.XtraGrid.GridControl
        Me.GVConceptos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.LabelEx13 = New ClpLabel.LabelEx
        Me.lblNumVisitas = New ClpLabel.LabelEx
        Me.lblPropuestaCita = New ClpLabel.LabelEx
        Me.PanelFremap = New System.Windows.Forms.Panel
        Me.cmbTipSituacionLaboral = New ClpComboBox.ComboBoxEx
        Me.LabelEx14 = New ClpLabel.LabelEx
        Me.TextBoxEx1 = New ClpTextBox.TextBoxEx
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx15 = New ClpLabel.LabelEx
        Me.TextBoxEx2 = New ClpTextBox.TextBoxEx
        Me.LabelEx16 = New ClpLabel.LabelEx
        Me.btnCambioEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnTelefono = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnVerConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtNumExpediente = New ClpTextBox.TextBoxEx
        Me.btnAñadirConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblTratamiento = New ClpLabel.LabelEx
        Me.txtConcepto = New ClpTextBox.TextBoxEx
        Me.txtidRlEntCnt = New ClpTextBox.TextBoxEx
        Me.chkConfirmada = New ClpCheckBox.CheckBoxEx
        Me.chkRecepcionada = New ClpCheckBox.CheckBoxEx
        Me.LabelEx12 = New ClpLabel.LabelEx
        Me.btnBuscarRlEntCnt = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtPaciente = New ClpTextBox.TextBoxEx
        Me.LabelEx7 = New ClpLabel.LabelEx
        Me.txtidPaciente = New ClpTextBox.TextBoxEx
        Me.btnNewBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.CMNuevoReg = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MItemNuevoReg = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFichaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtEntFacturable = New ClpTextBox.TextBoxEx
        Me.LabelEx11 = New ClpLabel.LabelEx
        Me.txtidEntFacturable = New ClpTextBox.TextBoxEx
        Me.BtnBuscarEntFacturable = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx8 = New ClpLabel.LabelEx
        Me.txtFecha = New ClpTextBox.TextBoxEx
        Me.cmbTipRegistro = New ClpComboBox.ComboBoxEx
        Me.cmbTipSala = New ClpComboBox.ComboBoxEx
        Me.cmbTipoCita = New ClpComboBox.ComboBoxEx
        Me.CMCombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblExpediente = New ClpLabel.LabelEx
        Me.txtidAgeCita = New ClpTextBox.TextBoxEx
        Me.LabelEx2 = New ClpLabel.LabelEx
        Me.dtHoraFin = New ClpDateTimePicker.DateTimePickerEx
        Me.LabelEx3 = New ClpLabel.LabelEx
        Me.LabelEx9 = New ClpLabel.LabelEx
        Me.LabelEx10 = New ClpLabel.LabelEx
        Me.dtHoraIni = New ClpDateTimePicker.DateTimePickerEx
        Me.LabelEx6 = New ClpLabel.LabelEx
        Me.LabelEx5 = New ClpLabel.LabelEx
        Me.LabelEx1 = New ClpLabel.LabelEx
        Me.txtObservaciones = New DevExpress.XtraEditors.MemoEdit
        Me.LabelEx4 = New ClpLabel.LabelEx
        Me.txtDocumentacion = New DevExpress.XtraEditors.MemoEdit
        Me.txtTratamiento = New ClpTextBox.TextBoxEx
        Me.txtidAgetratamiento = New ClpTextBox.TextBoxEx
        Me.btnBuscarAgeTratamiento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx17 = New ClpLabel.LabelEx
        Me.LabelEx18 = New ClpLabel.LabelEx
        Me.LabelEx19 = New ClpLabel.LabelEx
        Me.LabelEx22 = New ClpLabel.LabelEx
        Me.TextBoxEx14 = New ClpTextBox.TextBoxEx
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCrearTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDocumentos.SuspendLayout()
        CType(Me.cmdVerDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GCConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFremap.SuspendLayout()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCambioEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVerConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAñadirConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarRlEntCnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMNuevoReg.SuspendLayout()
        CType(Me.BtnBuscarEntFacturable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMCombo.SuspendLayout()
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumentacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscarAgeTratamiento, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbDocumentos)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblPropuestaCita)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelFremap)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCambioEntidad)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnTelefono)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnVerConcepto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtNumExpediente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAñadirConcepto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTratamiento)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtConcepto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtidRlEntCnt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkConfirmada)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkRecepcionada)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnBuscarRlEntCnt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtPaciente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtidPaciente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNewBuscarPaciente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarPaciente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtEntFacturable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtidEntFacturable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarEntFacturable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFecha)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbTipRegistro)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbTipSala)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbTipoCita)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblExpediente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtidAgeCita)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtHoraFin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtHoraIni)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtObservaciones)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtDocumentacion)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTratamiento)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtidAgetratamiento)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnBuscarAgeTratamiento)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxEx14)
        Me.SplitContainer1.Size = New System.Drawing.Size(632, 594)
        Me.SplitContainer1.SplitterDistance = 29
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.rbCopagoNo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.rbCopagoSi)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCrearTratamiento)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.txtTarjeta)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(632, 26)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidAlternate
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidAlternate
        Me.KryptonPanelToolBarFicha.TabIndex = 12
        '
        'rbCopagoNo
        '
        Me.rbCopagoNo.AutoSize = True
        Me.rbCopagoNo.BackColor = System.Drawing.Color.Transparent
        Me.rbCopagoNo.Location = New System.Drawing.Point(677, 3)
        Me.rbCopagoNo.Name = "rbCopagoNo"
        Me.rbCopagoNo.Size = New System.Drawing.Size(39, 17)
        Me.rbCopagoNo.TabIndex = 204
        Me.rbCopagoNo.TabStop = True
        Me.rbCopagoNo.Text = "No"
        Me.rbCopagoNo.UseVisualStyleBackColor = False
        Me.rbCopagoNo.Visible = False
        '
        'rbCopagoSi
        '
        Me.rbCopagoSi.AutoSize = True
        Me.rbCopagoSi.BackColor = System.Drawing.Color.Transparent
        Me.rbCopagoSi.Location = New System.Drawing.Point(637, 3)
        Me.rbCopagoSi.Name = "rbCopagoSi"
        Me.rbCopagoSi.Size = New System.Drawing.Size(34, 17)
        Me.rbCopagoSi.TabIndex = 204
        Me.rbCopagoSi.TabStop = True
        Me.rbCopagoSi.Text = "Si"
        Me.rbCopagoSi.UseVisualStyleBackColor = False
        Me.rbCopagoSi.Visible = False
        '
        'TBtnCrearTratamiento
        '
        Me.TBtnCrearTratamiento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCrearTratamiento.Location = New System.Drawing.Point(138, 0)
        Me.TBtnCrearTratamiento.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCrearTratamiento.Name = "TBtnCrearTratamiento"
        Me.TBtnCrearTratamiento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCrearTratamiento.Size = New System.Drawing.Size(115, 24)
        Me.TBtnCrearTratamiento.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCrearTratamiento.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCrearTratamiento.StateCommon.Back.Image = CType(resources.GetObject("TBtnCrearTratamiento.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCrearTratamiento.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCrearTratamiento.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCrearTratamiento.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCrearTratamiento.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCrearTratamiento.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCrearTratamiento.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCrearTratamiento.StateNormal.Back.Image = CType(resources.GetObject("TBtnCrearTratamiento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCrearTratamiento.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCrearTratamiento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCrearTratamiento.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCrearTratamiento.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCrearTratamiento.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCrearTratamiento.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCrearTratamiento.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCrearTratamiento.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCrearTratamiento.StatePressed.Back.Image = CType(resources.GetObject("TBtnCrearTratamiento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCrearTratamiento.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCrearTratamiento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnCrearTratamiento.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCrearTratamiento.TabIndex = 203
        Me.TBtnCrearTratamiento.Values.Text = "Crear tratamiento"
        Me.TBtnCrearTratamiento.Visible = False
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.Location = New System.Drawing.Point(753, 1)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.TBtnNuevo.Size = New System.Drawing.Size(58, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 202
        Me.TBtnNuevo.Values.Text = "Nuevo"
        Me.TBtnNuevo.Visible = False
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(76, 1)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 24)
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
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 1)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 24)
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
        Me.TBtnAceptar.TabIndex = 200
        Me.TBtnAceptar.Values.Text = "Aceptar"
        '
        'txtTarjeta
        '
        Me.txtTarjeta.BackColor = System.Drawing.Color.White
        Me.txtTarjeta.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTarjeta.CbBuscarEntidad = Nothing
        Me.txtTarjeta.CbBuscarPosicion = 0
        Me.txtTarjeta.CbDecimals = CType(2, Byte)
        Me.txtTarjeta.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTarjeta.CbEsRequerido = False
        Me.txtTarjeta.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtTarjeta.CbTipoTexto = ClpTextBox.TipTexto.Numérico
        Me.txtTarjeta.CbUserValues = Nothing
        Me.txtTarjeta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTarjeta.ForeColor = System.Drawing.Color.Black
        Me.txtTarjeta.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTarjeta.Location = New System.Drawing.Point(294, 2)
        Me.txtTarjeta.Name = "txtTarjeta"
        Me.txtTarjeta.Size = New System.Drawing.Size(118, 20)
        Me.txtTarjeta.TabIndex = 132
        Me.txtTarjeta.Tag = "24"
        Me.txtTarjeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbDocumentos
        '
        Me.gbDocumentos.Controls.Add(Me.cmbTipDocEntidad)
        Me.gbDocumentos.Controls.Add(Me.LabelEx21)
        Me.gbDocumentos.Controls.Add(Me.cmdVerDocumento)
        Me.gbDocumentos.Controls.Add(Me.cmbDocumentosEntidad)
        Me.gbDocumentos.Controls.Add(Me.LabelEx20)
        Me.gbDocumentos.Location = New System.Drawing.Point(10, 119)
        Me.gbDocumentos.Name = "gbDocumentos"
        Me.gbDocumentos.Size = New System.Drawing.Size(611, 47)
        Me.gbDocumentos.TabIndex = 10265
        Me.gbDocumentos.TabStop = False
        '
        'cmbTipDocEntidad
        '
        Me.cmbTipDocEntidad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipDocEntidad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipDocEntidad.BackColor = System.Drawing.Color.White
        Me.cmbTipDocEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipDocEntidad.CbBuscarEntidad = "tipagecita"
        Me.cmbTipDocEntidad.CbBuscarPosicion = 0
        Me.cmbTipDocEntidad.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipDocEntidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipDocEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipDocEntidad.ForeColor = System.Drawing.Color.Black
        Me.cmbTipDocEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipDocEntidad.FormattingEnabled = True
        Me.cmbTipDocEntidad.Location = New System.Drawing.Point(29, 21)
        Me.cmbTipDocEntidad.Name = "cmbTipDocEntidad"
        Me.cmbTipDocEntidad.Size = New System.Drawing.Size(185, 21)
        Me.cmbTipDocEntidad.TabIndex = 10270
        Me.cmbTipDocEntidad.Tag = "1"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(31, 9)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(103, 13)
        Me.LabelEx21.TabIndex = 10271
        Me.LabelEx21.Text = "Tipo Doc. Entidad"
        '
        'cmdVerDocumento
        '
        Me.cmdVerDocumento.Location = New System.Drawing.Point(535, 19)
        Me.cmdVerDocumento.Name = "cmdVerDocumento"
        Me.cmdVerDocumento.Size = New System.Drawing.Size(73, 24)
        Me.cmdVerDocumento.TabIndex = 10269
        Me.cmdVerDocumento.Values.Text = "Abrir Doc"
        '
        'cmbDocumentosEntidad
        '
        Me.cmbDocumentosEntidad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDocumentosEntidad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDocumentosEntidad.BackColor = System.Drawing.Color.White
        Me.cmbDocumentosEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbDocumentosEntidad.CbBuscarEntidad = "tipagecita"
        Me.cmbDocumentosEntidad.CbBuscarPosicion = 0
        Me.cmbDocumentosEntidad.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbDocumentosEntidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbDocumentosEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbDocumentosEntidad.ForeColor = System.Drawing.Color.Black
        Me.cmbDocumentosEntidad.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbDocumentosEntidad.FormattingEnabled = True
        Me.cmbDocumentosEntidad.Location = New System.Drawing.Point(226, 22)
        Me.cmbDocumentosEntidad.Name = "cmbDocumentosEntidad"
        Me.cmbDocumentosEntidad.Size = New System.Drawing.Size(291, 21)
        Me.cmbDocumentosEntidad.TabIndex = 10267
        Me.cmbDocumentosEntidad.Tag = "1"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(223, 9)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(123, 13)
        Me.LabelEx20.TabIndex = 10268
        Me.LabelEx20.Text = "Documentos Entidad"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GCConceptos)
        Me.Panel1.Controls.Add(Me.LabelEx13)
        Me.Panel1.Controls.Add(Me.lblNumVisitas)
        Me.Panel1.Location = New System.Drawing.Point(457, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(167, 36)
        Me.Panel1.TabIndex = 10264
        '
        'GCConceptos
        '
        Me.GCConceptos.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.GCConceptos.EmbeddedNavigator.Name = ""
        Me.GCConceptos.Location = New System.Drawing.Point(0, 41)
        Me.GCConceptos.LookAndFeel.SkinName = "Coffee"
        Me.GCConceptos.MainView = Me.GVConceptos
        Me.GCConceptos.Name = "GCConceptos"
        Me.GCConceptos.Size = New System.Drawing.Size(236, 311)
        Me.GCConceptos.TabIndex = 10246
        Me.GCConceptos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVConceptos, Me.LV})
        Me.GCConceptos.Visible = False
        '
        'GVConceptos
        '
        Me.GVConceptos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.Empty.Options.UseBackColor = True
        Me.GVConceptos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVConceptos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVConceptos.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FocusedRow.Options.UseFont = True
        Me.GVConceptos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVConceptos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVConceptos.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVConceptos.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVConceptos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseFont = True
        Me.GVConceptos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVConceptos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVConceptos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVConceptos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVConceptos.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVConceptos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVConceptos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVConceptos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.OddRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.OddRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVConceptos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVConceptos.Appearance.Preview.Options.UseBackColor = True
        Me.GVConceptos.Appearance.Preview.Options.UseForeColor = True
        Me.GVConceptos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.Row.Options.UseBackColor = True
        Me.GVConceptos.Appearance.Row.Options.UseForeColor = True
        Me.GVConceptos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVConceptos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVConceptos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVConceptos.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVConceptos.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVConceptos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVConceptos.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVConceptos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVConceptos.Appearance.SelectedRow.Options.UseFont = True
        Me.GVConceptos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVConceptos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVConceptos.Appearance.VertLine.Options.UseBackColor = True
        Me.GVConceptos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GVConceptos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GVConceptos.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVConceptos.GridControl = Me.GCConceptos
        Me.GVConceptos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVConceptos.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVConceptos.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVConceptos.Name = "GVConceptos"
        Me.GVConceptos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVConceptos.OptionsBehavior.Editable = False
        Me.GVConceptos.OptionsCustomization.AllowRowSizing = True
        Me.GVConceptos.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVConceptos.OptionsPrint.AutoWidth = False
        Me.GVConceptos.OptionsPrint.ExpandAllGroups = False
        Me.GVConceptos.OptionsPrint.PrintDetails = True
        Me.GVConceptos.OptionsPrint.PrintFilterInfo = True
        Me.GVConceptos.OptionsPrint.UsePrintStyles = True
        Me.GVConceptos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVConceptos.OptionsSelection.MultiSelect = True
        Me.GVConceptos.OptionsView.ColumnAutoWidth = False
        Me.GVConceptos.OptionsView.EnableAppearanceEvenRow = True
        Me.GVConceptos.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.GVConceptos.OptionsView.RowAutoHeight = True
        Me.GVConceptos.OptionsView.ShowAutoFilterRow = True
        Me.GVConceptos.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVConceptos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVConceptos.OptionsView.ShowFooter = True
        Me.GVConceptos.OptionsView.ShowGroupedColumns = True
        Me.GVConceptos.OptionsView.ShowGroupPanel = False
        Me.GVConceptos.PaintStyleName = "MixedXP"
        Me.GVConceptos.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVConceptos.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCConceptos
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(4, 12)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(124, 13)
        Me.LabelEx13.TabIndex = 10245
        Me.LabelEx13.Text = "Nº Visitas Esp. Actual"
        '
        'lblNumVisitas
        '
        Me.lblNumVisitas.AutoSize = True
        Me.lblNumVisitas.BackColor = System.Drawing.Color.Transparent
        Me.lblNumVisitas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumVisitas.Location = New System.Drawing.Point(134, 12)
        Me.lblNumVisitas.Name = "lblNumVisitas"
        Me.lblNumVisitas.Size = New System.Drawing.Size(14, 13)
        Me.lblNumVisitas.TabIndex = 10245
        Me.lblNumVisitas.Text = "0"
        '
        'lblPropuestaCita
        '
        Me.lblPropuestaCita.AutoSize = True
        Me.lblPropuestaCita.BackColor = System.Drawing.Color.Transparent
        Me.lblPropuestaCita.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPropuestaCita.Location = New System.Drawing.Point(120, 168)
        Me.lblPropuestaCita.Name = "lblPropuestaCita"
        Me.lblPropuestaCita.Size = New System.Drawing.Size(0, 13)
        Me.lblPropuestaCita.TabIndex = 10245
        '
        'PanelFremap
        '
        Me.PanelFremap.Controls.Add(Me.cmbTipSituacionLaboral)
        Me.PanelFremap.Controls.Add(Me.LabelEx14)
        Me.PanelFremap.Controls.Add(Me.TextBoxEx1)
        Me.PanelFremap.Controls.Add(Me.KryptonButton1)
        Me.PanelFremap.Controls.Add(Me.LabelEx15)
        Me.PanelFremap.Controls.Add(Me.TextBoxEx2)
        Me.PanelFremap.Controls.Add(Me.LabelEx16)
        Me.PanelFremap.Location = New System.Drawing.Point(418, 485)
        Me.PanelFremap.Name = "PanelFremap"
        Me.PanelFremap.Size = New System.Drawing.Size(309, 34)
        Me.PanelFremap.TabIndex = 10263
        Me.PanelFremap.Visible = False
        '
        'cmbTipSituacionLaboral
        '
        Me.cmbTipSituacionLaboral.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipSituacionLaboral.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipSituacionLaboral.BackColor = System.Drawing.Color.White
        Me.cmbTipSituacionLaboral.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipSituacionLaboral.CbBuscarEntidad = "tipagecita"
        Me.cmbTipSituacionLaboral.CbBuscarPosicion = 0
        Me.cmbTipSituacionLaboral.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipSituacionLaboral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipSituacionLaboral.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipSituacionLaboral.ForeColor = System.Drawing.Color.Black
        Me.cmbTipSituacionLaboral.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipSituacionLaboral.FormattingEnabled = True
        Me.cmbTipSituacionLaboral.Location = New System.Drawing.Point(37, 25)
        Me.cmbTipSituacionLaboral.Name = "cmbTipSituacionLaboral"
        Me.cmbTipSituacionLaboral.Size = New System.Drawing.Size(251, 21)
        Me.cmbTipSituacionLaboral.TabIndex = 123
        Me.cmbTipSituacionLaboral.Tag = "1"
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx14.Location = New System.Drawing.Point(40, 9)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(104, 13)
        Me.LabelEx14.TabIndex = 130
        Me.LabelEx14.Text = "Situacion Laboral"
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx1.CbBuscarEntidad = "Cliente"
        Me.TextBoxEx1.CbBuscarPosicion = 2
        Me.TextBoxEx1.CbDecimals = CType(2, Byte)
        Me.TextBoxEx1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx1.CbEsRequerido = False
        Me.TextBoxEx1.CbFormat = ClpTextBox.tbFormats.Normal
        Me.TextBoxEx1.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.TextBoxEx1.CbUserValues = Nothing
        Me.TextBoxEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx1.ForeColor = System.Drawing.Color.Red
        Me.TextBoxEx1.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx1.Location = New System.Drawing.Point(34, 71)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.ReadOnly = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(254, 20)
        Me.TextBoxEx1.TabIndex = 10247
        Me.TextBoxEx1.Tag = "22"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(3, 70)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(28, 21)
        Me.KryptonButton1.StateDisabled.Back.Image = CType(resources.GetObject("KryptonButton1.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.KryptonButton1.StateNormal.Back.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.KryptonButton1.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.KryptonButton1.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonButton1.StateNormal.Border.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Border.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateNormal.Content.LongText.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateNormal.Content.ShortText.Image = CType(resources.GetObject("KryptonButton1.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.KryptonButton1.StatePressed.Back.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.KryptonButton1.StatePressed.Content.LongText.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.KryptonButton1.StatePressed.Content.ShortText.Image = CType(resources.GetObject("KryptonButton1.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateTracking.Back.Image = CType(resources.GetObject("KryptonButton1.StateTracking.Back.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.KryptonButton1.StateTracking.Content.LongText.Image = CType(resources.GetObject("KryptonButton1.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.KryptonButton1.StateTracking.Content.ShortText.Image = CType(resources.GetObject("KryptonButton1.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.KryptonButton1.TabIndex = 10246
        Me.KryptonButton1.Tag = "RlEntCnt"
        Me.KryptonButton1.Values.Text = ""
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx15.Location = New System.Drawing.Point(36, 55)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx15.TabIndex = 10249
        Me.LabelEx15.Text = "Empresa"
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.BackColor = System.Drawing.Color.White
        Me.TextBoxEx2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx2.CbBuscarEntidad = Nothing
        Me.TextBoxEx2.CbBuscarPosicion = 0
        Me.TextBoxEx2.CbDecimals = CType(2, Byte)
        Me.TextBoxEx2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx2.CbEsRequerido = False
        Me.TextBoxEx2.CbFormat = ClpTextBox.tbFormats.Normal
        Me.TextBoxEx2.CbTipoTexto = ClpTextBox.TipTexto.Numérico
        Me.TextBoxEx2.CbUserValues = Nothing
        Me.TextBoxEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx2.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx2.Location = New System.Drawing.Point(34, 117)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.Size = New System.Drawing.Size(254, 20)
        Me.TextBoxEx2.TabIndex = 132
        Me.TextBoxEx2.Tag = "24"
        Me.TextBoxEx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(34, 104)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(73, 13)
        Me.LabelEx16.TabIndex = 133
        Me.LabelEx16.Text = "Diagnostico"
        '
        'btnCambioEntidad
        '
        Me.btnCambioEntidad.Location = New System.Drawing.Point(421, 97)
        Me.btnCambioEntidad.Name = "btnCambioEntidad"
        Me.btnCambioEntidad.Size = New System.Drawing.Size(94, 24)
        Me.btnCambioEntidad.TabIndex = 10262
        Me.btnCambioEntidad.Values.Text = "Cambio Entidad"
        '
        'btnTelefono
        '
        Me.btnTelefono.Location = New System.Drawing.Point(556, 60)
        Me.btnTelefono.Name = "btnTelefono"
        Me.btnTelefono.Size = New System.Drawing.Size(71, 24)
        Me.btnTelefono.TabIndex = 10262
        Me.btnTelefono.Values.Text = "Telefono"
        '
        'btnVerConcepto
        '
        Me.btnVerConcepto.Location = New System.Drawing.Point(561, 218)
        Me.btnVerConcepto.Name = "btnVerConcepto"
        Me.btnVerConcepto.Size = New System.Drawing.Size(66, 24)
        Me.btnVerConcepto.TabIndex = 10262
        Me.btnVerConcepto.Values.Text = "Ver"
        '
        'txtNumExpediente
        '
        Me.txtNumExpediente.BackColor = System.Drawing.Color.White
        Me.txtNumExpediente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumExpediente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumExpediente.CbBuscarEntidad = Nothing
        Me.txtNumExpediente.CbBuscarPosicion = 0
        Me.txtNumExpediente.CbDecimals = CType(2, Byte)
        Me.txtNumExpediente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumExpediente.CbEsRequerido = False
        Me.txtNumExpediente.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtNumExpediente.CbTipoTexto = ClpTextBox.TipTexto.Numérico
        Me.txtNumExpediente.CbUserValues = Nothing
        Me.txtNumExpediente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumExpediente.ForeColor = System.Drawing.Color.Black
        Me.txtNumExpediente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumExpediente.Location = New System.Drawing.Point(418, 63)
        Me.txtNumExpediente.Name = "txtNumExpediente"
        Me.txtNumExpediente.Size = New System.Drawing.Size(136, 20)
        Me.txtNumExpediente.TabIndex = 132
        Me.txtNumExpediente.Tag = "24"
        Me.txtNumExpediente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAñadirConcepto
        '
        Me.btnAñadirConcepto.Location = New System.Drawing.Point(484, 218)
        Me.btnAñadirConcepto.Name = "btnAñadirConcepto"
        Me.btnAñadirConcepto.Size = New System.Drawing.Size(71, 24)
        Me.btnAñadirConcepto.TabIndex = 10262
        Me.btnAñadirConcepto.Values.Text = "Añadir"
        '
        'lblTratamiento
        '
        Me.lblTratamiento.AutoSize = True
        Me.lblTratamiento.BackColor = System.Drawing.Color.Transparent
        Me.lblTratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTratamiento.Location = New System.Drawing.Point(43, 506)
        Me.lblTratamiento.Name = "lblTratamiento"
        Me.lblTratamiento.Size = New System.Drawing.Size(78, 13)
        Me.lblTratamiento.TabIndex = 10261
        Me.lblTratamiento.Text = "Tratamiento"
        '
        'txtConcepto
        '
        Me.txtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConcepto.CbBuscarEntidad = "Cliente"
        Me.txtConcepto.CbBuscarPosicion = 2
        Me.txtConcepto.CbDecimals = CType(2, Byte)
        Me.txtConcepto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtConcepto.CbEsRequerido = False
        Me.txtConcepto.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtConcepto.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtConcepto.CbUserValues = Nothing
        Me.txtConcepto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtConcepto.ForeColor = System.Drawing.Color.Red
        Me.txtConcepto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtConcepto.Location = New System.Drawing.Point(41, 222)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.ReadOnly = True
        Me.txtConcepto.Size = New System.Drawing.Size(436, 20)
        Me.txtConcepto.TabIndex = 10247
        Me.txtConcepto.Tag = "22"
        '
        'txtidRlEntCnt
        '
        Me.txtidRlEntCnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidRlEntCnt.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidRlEntCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidRlEntCnt.CbBuscarEntidad = "Cliente"
        Me.txtidRlEntCnt.CbBuscarPosicion = 0
        Me.txtidRlEntCnt.CbDecimals = CType(2, Byte)
        Me.txtidRlEntCnt.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidRlEntCnt.CbEsRequerido = False
        Me.txtidRlEntCnt.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtidRlEntCnt.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtidRlEntCnt.CbUserValues = Nothing
        Me.txtidRlEntCnt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidRlEntCnt.ForeColor = System.Drawing.Color.Red
        Me.txtidRlEntCnt.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidRlEntCnt.Location = New System.Drawing.Point(41, 222)
        Me.txtidRlEntCnt.Name = "txtidRlEntCnt"
        Me.txtidRlEntCnt.ReadOnly = True
        Me.txtidRlEntCnt.Size = New System.Drawing.Size(58, 20)
        Me.txtidRlEntCnt.TabIndex = 10260
        Me.txtidRlEntCnt.Tag = ""
        '
        'chkConfirmada
        '
        Me.chkConfirmada.BackColor = System.Drawing.Color.Transparent
        Me.chkConfirmada.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkConfirmada.ForeColor = System.Drawing.Color.Black
        Me.chkConfirmada.Location = New System.Drawing.Point(247, 21)
        Me.chkConfirmada.Name = "chkConfirmada"
        Me.chkConfirmada.Size = New System.Drawing.Size(88, 23)
        Me.chkConfirmada.TabIndex = 10259
        Me.chkConfirmada.Tag = "13"
        Me.chkConfirmada.Text = "Confirmada"
        Me.chkConfirmada.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkRecepcionada
        '
        Me.chkRecepcionada.BackColor = System.Drawing.Color.Transparent
        Me.chkRecepcionada.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkRecepcionada.ForeColor = System.Drawing.Color.Black
        Me.chkRecepcionada.Location = New System.Drawing.Point(336, 21)
        Me.chkRecepcionada.Name = "chkRecepcionada"
        Me.chkRecepcionada.Size = New System.Drawing.Size(113, 23)
        Me.chkRecepcionada.TabIndex = 10258
        Me.chkRecepcionada.Tag = "12"
        Me.chkRecepcionada.Text = "Recepcionada"
        Me.chkRecepcionada.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(43, 206)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx12.TabIndex = 10249
        Me.LabelEx12.Text = "Concepto"
        '
        'btnBuscarRlEntCnt
        '
        Me.btnBuscarRlEntCnt.Location = New System.Drawing.Point(10, 221)
        Me.btnBuscarRlEntCnt.Name = "btnBuscarRlEntCnt"
        Me.btnBuscarRlEntCnt.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarRlEntCnt.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarRlEntCnt.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarRlEntCnt.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarRlEntCnt.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarRlEntCnt.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarRlEntCnt.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarRlEntCnt.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarRlEntCnt.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarRlEntCnt.TabIndex = 10246
        Me.btnBuscarRlEntCnt.Tag = "RlEntCnt"
        Me.btnBuscarRlEntCnt.Values.Text = ""
        '
        'txtPaciente
        '
        Me.txtPaciente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaciente.CbBuscarEntidad = "Cliente"
        Me.txtPaciente.CbBuscarPosicion = 2
        Me.txtPaciente.CbDecimals = CType(2, Byte)
        Me.txtPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPaciente.CbEsRequerido = False
        Me.txtPaciente.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtPaciente.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtPaciente.CbUserValues = Nothing
        Me.txtPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPaciente.ForeColor = System.Drawing.Color.Red
        Me.txtPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPaciente.Location = New System.Drawing.Point(41, 64)
        Me.txtPaciente.Name = "txtPaciente"
        Me.txtPaciente.ReadOnly = True
        Me.txtPaciente.Size = New System.Drawing.Size(371, 20)
        Me.txtPaciente.TabIndex = 10243
        Me.txtPaciente.Tag = "17"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(43, 50)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx7.TabIndex = 10245
        Me.LabelEx7.Text = "Paciente"
        '
        'txtidPaciente
        '
        Me.txtidPaciente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidPaciente.CbBuscarEntidad = "Cliente"
        Me.txtidPaciente.CbBuscarPosicion = 0
        Me.txtidPaciente.CbDecimals = CType(2, Byte)
        Me.txtidPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidPaciente.CbEsRequerido = False
        Me.txtidPaciente.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtidPaciente.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtidPaciente.CbUserValues = Nothing
        Me.txtidPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidPaciente.ForeColor = System.Drawing.Color.Red
        Me.txtidPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidPaciente.Location = New System.Drawing.Point(41, 64)
        Me.txtidPaciente.Name = "txtidPaciente"
        Me.txtidPaciente.ReadOnly = True
        Me.txtidPaciente.Size = New System.Drawing.Size(58, 20)
        Me.txtidPaciente.TabIndex = 10244
        Me.txtidPaciente.Tag = "6"
        '
        'btnNewBuscarPaciente
        '
        Me.btnNewBuscarPaciente.Location = New System.Drawing.Point(283, 37)
        Me.btnNewBuscarPaciente.Name = "btnNewBuscarPaciente"
        Me.btnNewBuscarPaciente.Size = New System.Drawing.Size(26, 21)
        Me.btnNewBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnNewBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnNewBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnNewBuscarPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnNewBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("btnNewBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnNewBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnNewBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnNewBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnNewBuscarPaciente.TabIndex = 10242
        Me.btnNewBuscarPaciente.Tag = "Paciente"
        Me.btnNewBuscarPaciente.Values.Text = ""
        Me.btnNewBuscarPaciente.Visible = False
        '
        'BtnBuscarPaciente
        '
        Me.BtnBuscarPaciente.ContextMenuStrip = Me.CMNuevoReg
        Me.BtnBuscarPaciente.Location = New System.Drawing.Point(10, 64)
        Me.BtnBuscarPaciente.Name = "BtnBuscarPaciente"
        Me.BtnBuscarPaciente.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.TabIndex = 10242
        Me.BtnBuscarPaciente.Tag = "Paciente"
        Me.BtnBuscarPaciente.Values.Text = ""
        '
        'CMNuevoReg
        '
        Me.CMNuevoReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMNuevoReg.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MItemNuevoReg, Me.VerFichaToolStripMenuItem})
        Me.CMNuevoReg.Name = "ContextMenu"
        Me.CMNuevoReg.Size = New System.Drawing.Size(120, 48)
        '
        'MItemNuevoReg
        '
        Me.MItemNuevoReg.Name = "MItemNuevoReg"
        Me.MItemNuevoReg.Size = New System.Drawing.Size(119, 22)
        Me.MItemNuevoReg.Text = "Nuevo"
        '
        'VerFichaToolStripMenuItem
        '
        Me.VerFichaToolStripMenuItem.Name = "VerFichaToolStripMenuItem"
        Me.VerFichaToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.VerFichaToolStripMenuItem.Text = "Ver ficha"
        '
        'txtEntFacturable
        '
        Me.txtEntFacturable.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntFacturable.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtEntFacturable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntFacturable.CbBuscarEntidad = "Cliente"
        Me.txtEntFacturable.CbBuscarPosicion = 2
        Me.txtEntFacturable.CbDecimals = CType(2, Byte)
        Me.txtEntFacturable.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtEntFacturable.CbEsRequerido = False
        Me.txtEntFacturable.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtEntFacturable.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtEntFacturable.CbUserValues = Nothing
        Me.txtEntFacturable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtEntFacturable.ForeColor = System.Drawing.Color.Red
        Me.txtEntFacturable.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtEntFacturable.Location = New System.Drawing.Point(41, 98)
        Me.txtEntFacturable.Name = "txtEntFacturable"
        Me.txtEntFacturable.ReadOnly = True
        Me.txtEntFacturable.Size = New System.Drawing.Size(371, 20)
        Me.txtEntFacturable.TabIndex = 10239
        Me.txtEntFacturable.Tag = "18"
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx11.Location = New System.Drawing.Point(43, 84)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(110, 13)
        Me.LabelEx11.TabIndex = 10241
        Me.LabelEx11.Text = "Entidad facturable"
        '
        'txtidEntFacturable
        '
        Me.txtidEntFacturable.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidEntFacturable.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidEntFacturable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidEntFacturable.CbBuscarEntidad = "Cliente"
        Me.txtidEntFacturable.CbBuscarPosicion = 0
        Me.txtidEntFacturable.CbDecimals = CType(2, Byte)
        Me.txtidEntFacturable.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidEntFacturable.CbEsRequerido = False
        Me.txtidEntFacturable.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtidEntFacturable.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtidEntFacturable.CbUserValues = Nothing
        Me.txtidEntFacturable.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidEntFacturable.ForeColor = System.Drawing.Color.Red
        Me.txtidEntFacturable.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidEntFacturable.Location = New System.Drawing.Point(41, 98)
        Me.txtidEntFacturable.Name = "txtidEntFacturable"
        Me.txtidEntFacturable.ReadOnly = True
        Me.txtidEntFacturable.Size = New System.Drawing.Size(58, 20)
        Me.txtidEntFacturable.TabIndex = 10240
        Me.txtidEntFacturable.Tag = "5"
        '
        'BtnBuscarEntFacturable
        '
        Me.BtnBuscarEntFacturable.ContextMenuStrip = Me.CMNuevoReg
        Me.BtnBuscarEntFacturable.Location = New System.Drawing.Point(10, 97)
        Me.BtnBuscarEntFacturable.Name = "BtnBuscarEntFacturable"
        Me.BtnBuscarEntFacturable.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarEntFacturable.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntFacturable.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarEntFacturable.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntFacturable.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarEntFacturable.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntFacturable.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.BtnBuscarEntFacturable.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarEntFacturable.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarEntFacturable.TabIndex = 10238
        Me.BtnBuscarEntFacturable.Tag = "EntFacturable"
        Me.BtnBuscarEntFacturable.Values.Text = ""
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx8.Location = New System.Drawing.Point(43, 8)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(40, 13)
        Me.LabelEx8.TabIndex = 137
        Me.LabelEx8.Text = "Fecha"
        '
        'txtFecha
        '
        Me.txtFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFecha.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFecha.CbBuscarEntidad = Nothing
        Me.txtFecha.CbBuscarPosicion = 0
        Me.txtFecha.CbDecimals = CType(2, Byte)
        Me.txtFecha.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtFecha.CbEsRequerido = False
        Me.txtFecha.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtFecha.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtFecha.CbUserValues = Nothing
        Me.txtFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFecha.ForeColor = System.Drawing.Color.Red
        Me.txtFecha.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtFecha.Location = New System.Drawing.Point(41, 23)
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.ReadOnly = True
        Me.txtFecha.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha.TabIndex = 136
        Me.txtFecha.Tag = "2"
        '
        'cmbTipRegistro
        '
        Me.cmbTipRegistro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipRegistro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipRegistro.BackColor = System.Drawing.Color.White
        Me.cmbTipRegistro.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipRegistro.CbBuscarEntidad = "tipregistro"
        Me.cmbTipRegistro.CbBuscarPosicion = 0
        Me.cmbTipRegistro.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipRegistro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipRegistro.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipRegistro.ForeColor = System.Drawing.Color.Black
        Me.cmbTipRegistro.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipRegistro.FormattingEnabled = True
        Me.cmbTipRegistro.Location = New System.Drawing.Point(138, 481)
        Me.cmbTipRegistro.Name = "cmbTipRegistro"
        Me.cmbTipRegistro.Size = New System.Drawing.Size(257, 21)
        Me.cmbTipRegistro.TabIndex = 123
        Me.cmbTipRegistro.Tag = "9"
        '
        'cmbTipSala
        '
        Me.cmbTipSala.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipSala.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipSala.BackColor = System.Drawing.Color.White
        Me.cmbTipSala.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipSala.CbBuscarEntidad = "tipsala"
        Me.cmbTipSala.CbBuscarPosicion = 0
        Me.cmbTipSala.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipSala.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipSala.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipSala.ForeColor = System.Drawing.Color.Black
        Me.cmbTipSala.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipSala.FormattingEnabled = True
        Me.cmbTipSala.Location = New System.Drawing.Point(298, 184)
        Me.cmbTipSala.Name = "cmbTipSala"
        Me.cmbTipSala.Size = New System.Drawing.Size(247, 21)
        Me.cmbTipSala.TabIndex = 123
        Me.cmbTipSala.Tag = "8"
        '
        'cmbTipoCita
        '
        Me.cmbTipoCita.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipoCita.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoCita.BackColor = System.Drawing.Color.White
        Me.cmbTipoCita.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoCita.CbBuscarEntidad = "tipagecita"
        Me.cmbTipoCita.CbBuscarPosicion = 0
        Me.cmbTipoCita.CbTipoTexto = ClpComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipoCita.ContextMenuStrip = Me.CMCombo
        Me.cmbTipoCita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoCita.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoCita.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoCita.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoCita.FormattingEnabled = True
        Me.cmbTipoCita.Location = New System.Drawing.Point(41, 184)
        Me.cmbTipoCita.Name = "cmbTipoCita"
        Me.cmbTipoCita.Size = New System.Drawing.Size(251, 21)
        Me.cmbTipoCita.TabIndex = 123
        Me.cmbTipoCita.Tag = "1"
        '
        'CMCombo
        '
        Me.CMCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CMCombo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoMenuItem})
        Me.CMCombo.Name = "CMCombo"
        Me.CMCombo.Size = New System.Drawing.Size(151, 26)
        '
        'NuevoMenuItem
        '
        Me.NuevoMenuItem.Image = CType(resources.GetObject("NuevoMenuItem.Image"), System.Drawing.Image)
        Me.NuevoMenuItem.Name = "NuevoMenuItem"
        Me.NuevoMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.NuevoMenuItem.Text = "Configurar Lista"
        '
        'lblExpediente
        '
        Me.lblExpediente.AutoSize = True
        Me.lblExpediente.BackColor = System.Drawing.Color.Transparent
        Me.lblExpediente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblExpediente.Location = New System.Drawing.Point(427, 49)
        Me.lblExpediente.Name = "lblExpediente"
        Me.lblExpediente.Size = New System.Drawing.Size(104, 13)
        Me.lblExpediente.TabIndex = 133
        Me.lblExpediente.Text = "Nº de expediente"
        '
        'txtidAgeCita
        '
        Me.txtidAgeCita.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidAgeCita.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidAgeCita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidAgeCita.CbBuscarEntidad = Nothing
        Me.txtidAgeCita.CbBuscarPosicion = 0
        Me.txtidAgeCita.CbDecimals = CType(2, Byte)
        Me.txtidAgeCita.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidAgeCita.CbEsRequerido = False
        Me.txtidAgeCita.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtidAgeCita.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtidAgeCita.CbUserValues = Nothing
        Me.txtidAgeCita.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidAgeCita.ForeColor = System.Drawing.Color.Red
        Me.txtidAgeCita.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidAgeCita.Location = New System.Drawing.Point(531, 97)
        Me.txtidAgeCita.Name = "txtidAgeCita"
        Me.txtidAgeCita.ReadOnly = True
        Me.txtidAgeCita.Size = New System.Drawing.Size(71, 20)
        Me.txtidAgeCita.TabIndex = 132
        Me.txtidAgeCita.Tag = "0"
        Me.txtidAgeCita.Visible = False
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(528, 84)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx2.TabIndex = 133
        Me.LabelEx2.Text = "Nº de cita"
        Me.LabelEx2.Visible = False
        '
        'dtHoraFin
        '
        Me.dtHoraFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtHoraFin.CustomFormat = "HH:mm"
        Me.dtHoraFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoraFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoraFin.Location = New System.Drawing.Point(184, 22)
        Me.dtHoraFin.Name = "dtHoraFin"
        Me.dtHoraFin.ShowUpDown = True
        Me.dtHoraFin.Size = New System.Drawing.Size(57, 20)
        Me.dtHoraFin.TabIndex = 125
        Me.dtHoraFin.Tag = "4"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(190, 8)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx3.TabIndex = 128
        Me.LabelEx3.Text = "H Final"
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(38, 484)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(96, 13)
        Me.LabelEx9.TabIndex = 130
        Me.LabelEx9.Text = "Tipo de registro"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(42, 169)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx10.TabIndex = 130
        Me.LabelEx10.Text = "Tipo de cita"
        '
        'dtHoraIni
        '
        Me.dtHoraIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtHoraIni.CustomFormat = "HH:mm"
        Me.dtHoraIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoraIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoraIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoraIni.Location = New System.Drawing.Point(122, 22)
        Me.dtHoraIni.Name = "dtHoraIni"
        Me.dtHoraIni.ShowUpDown = True
        Me.dtHoraIni.Size = New System.Drawing.Size(56, 20)
        Me.dtHoraIni.TabIndex = 124
        Me.dtHoraIni.Tag = "3"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(296, 169)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(39, 13)
        Me.LabelEx6.TabIndex = 130
        Me.LabelEx6.Text = "Lugar"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx5.Location = New System.Drawing.Point(126, 8)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx5.TabIndex = 129
        Me.LabelEx5.Text = "H Inicial"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(43, 254)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(79, 13)
        Me.LabelEx1.TabIndex = 121
        Me.LabelEx1.Text = "Comentarios"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Location = New System.Drawing.Point(42, 270)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Properties.AcceptsTab = True
        Me.txtObservaciones.Size = New System.Drawing.Size(578, 93)
        Me.txtObservaciones.TabIndex = 120
        Me.txtObservaciones.Tag = "10"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(45, 366)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(134, 13)
        Me.LabelEx4.TabIndex = 119
        Me.LabelEx4.Text = "Documentos a aportar"
        '
        'txtDocumentacion
        '
        Me.txtDocumentacion.Location = New System.Drawing.Point(41, 382)
        Me.txtDocumentacion.Name = "txtDocumentacion"
        Me.txtDocumentacion.Properties.AcceptsTab = True
        Me.txtDocumentacion.Size = New System.Drawing.Size(579, 92)
        Me.txtDocumentacion.TabIndex = 118
        Me.txtDocumentacion.Tag = "11"
        '
        'txtTratamiento
        '
        Me.txtTratamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTratamiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTratamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTratamiento.CbBuscarEntidad = "Cliente"
        Me.txtTratamiento.CbBuscarPosicion = 2
        Me.txtTratamiento.CbDecimals = CType(2, Byte)
        Me.txtTratamiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTratamiento.CbEsRequerido = False
        Me.txtTratamiento.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtTratamiento.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtTratamiento.CbUserValues = Nothing
        Me.txtTratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTratamiento.ForeColor = System.Drawing.Color.Red
        Me.txtTratamiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTratamiento.Location = New System.Drawing.Point(41, 522)
        Me.txtTratamiento.Name = "txtTratamiento"
        Me.txtTratamiento.ReadOnly = True
        Me.txtTratamiento.Size = New System.Drawing.Size(313, 20)
        Me.txtTratamiento.TabIndex = 10247
        Me.txtTratamiento.Tag = "22"
        '
        'txtidAgetratamiento
        '
        Me.txtidAgetratamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidAgetratamiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidAgetratamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidAgetratamiento.CbBuscarEntidad = "Cliente"
        Me.txtidAgetratamiento.CbBuscarPosicion = 0
        Me.txtidAgetratamiento.CbDecimals = CType(2, Byte)
        Me.txtidAgetratamiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidAgetratamiento.CbEsRequerido = False
        Me.txtidAgetratamiento.CbFormat = ClpTextBox.tbFormats.Normal
        Me.txtidAgetratamiento.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.txtidAgetratamiento.CbUserValues = Nothing
        Me.txtidAgetratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidAgetratamiento.ForeColor = System.Drawing.Color.Red
        Me.txtidAgetratamiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidAgetratamiento.Location = New System.Drawing.Point(41, 522)
        Me.txtidAgetratamiento.Name = "txtidAgetratamiento"
        Me.txtidAgetratamiento.ReadOnly = True
        Me.txtidAgetratamiento.Size = New System.Drawing.Size(58, 20)
        Me.txtidAgetratamiento.TabIndex = 10248
        Me.txtidAgetratamiento.Tag = "14"
        '
        'btnBuscarAgeTratamiento
        '
        Me.btnBuscarAgeTratamiento.ContextMenuStrip = Me.CMNuevoReg
        Me.btnBuscarAgeTratamiento.Location = New System.Drawing.Point(9, 522)
        Me.btnBuscarAgeTratamiento.Name = "btnBuscarAgeTratamiento"
        Me.btnBuscarAgeTratamiento.Size = New System.Drawing.Size(26, 21)
        Me.btnBuscarAgeTratamiento.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarAgeTratamiento.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.btnBuscarAgeTratamiento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarAgeTratamiento.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBuscarAgeTratamiento.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateNormal.Border.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarAgeTratamiento.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateTracking.Back.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnBuscarAgeTratamiento.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarAgeTratamiento.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.btnBuscarAgeTratamiento.TabIndex = 10246
        Me.btnBuscarAgeTratamiento.Tag = "RlEntCnt"
        Me.btnBuscarAgeTratamiento.Values.Text = ""
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(532, 105)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx17.TabIndex = 133
        Me.LabelEx17.Text = "Nº de cita"
        Me.LabelEx17.Visible = False
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(190, 8)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(44, 13)
        Me.LabelEx18.TabIndex = 128
        Me.LabelEx18.Text = "H Final"
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(43, 484)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(96, 13)
        Me.LabelEx19.TabIndex = 130
        Me.LabelEx19.Text = "Tipo de registro"
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(126, 8)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx22.TabIndex = 129
        Me.LabelEx22.Text = "H Inicial"
        '
        'TextBoxEx14
        '
        Me.TextBoxEx14.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx14.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx14.CbBuscarEntidad = Nothing
        Me.TextBoxEx14.CbBuscarPosicion = 0
        Me.TextBoxEx14.CbDecimals = CType(2, Byte)
        Me.TextBoxEx14.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx14.CbEsRequerido = False
        Me.TextBoxEx14.CbFormat = ClpTextBox.tbFormats.Normal
        Me.TextBoxEx14.CbTipoTexto = ClpTextBox.TipTexto.Normal
        Me.TextBoxEx14.CbUserValues = Nothing
        Me.TextBoxEx14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx14.ForeColor = System.Drawing.Color.Red
        Me.TextBoxEx14.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx14.Location = New System.Drawing.Point(474, 184)
        Me.TextBoxEx14.Name = "TextBoxEx14"
        Me.TextBoxEx14.ReadOnly = True
        Me.TextBoxEx14.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxEx14.TabIndex = 132
        Me.TextBoxEx14.Tag = "0"
        Me.TextBoxEx14.Visible = False
        '
        'frmCita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 594)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmCita"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar cita"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        Me.KryptonPanelToolBarFicha.PerformLayout()
        CType(Me.TBtnCrearTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDocumentos.ResumeLayout(False)
        Me.gbDocumentos.PerformLayout()
        CType(Me.cmdVerDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GCConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFremap.ResumeLayout(False)
        Me.PanelFremap.PerformLayout()
        CType(Me.KryptonButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCambioEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerConcepto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAñadirConcepto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarRlEntCnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMNuevoReg.ResumeLayout(False)
        CType(Me.BtnBuscarEntFacturable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMCombo.ResumeLayout(False)
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumentacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarAgeTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
