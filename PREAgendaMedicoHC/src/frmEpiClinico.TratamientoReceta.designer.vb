Partial Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEpiClinico))
        Me.UiTabPage2.Controls.Add(Me.LabelEx16)
        Me.UiTabPage2.Controls.Add(Me.txtTraMedicamento)
        Me.UiTabPage2.Controls.Add(Me.txtTraInfoPaciente)
        Me.UiTabPage2.Controls.Add(Me.LabelEx42)
        Me.UiTabPage2.Controls.Add(Me.txtTraInfoFarmaceutico)
        Me.UiTabPage2.Controls.Add(Me.LabelEx23)
        Me.UiTabPage2.Controls.Add(Me.txtTraObservaciones)
        Me.UiTabPage2.Controls.Add(Me.LabelEx218)
        Me.UiTabPage2.Key = "HCEpiTratamiento"
        Me.UiTabPage2.Location = New System.Drawing.Point(8, 8)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(1252, 653)
        Me.UiTabPage2.TabIndex = 425
        Me.UiTabPage2.Text = "Tratamiento Farmacologico"
        '
        'btnImpReceta
        '
        Me.btnImpReceta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpReceta.Image = CType(resources.GetObject("btnImpReceta.Image"), System.Drawing.Image)
        Me.btnImpReceta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpReceta.Location = New System.Drawing.Point(545, 486)
        Me.btnImpReceta.Name = "btnImpReceta"
        Me.btnImpReceta.Size = New System.Drawing.Size(135, 44)
        Me.btnImpReceta.TabIndex = 446
        Me.btnImpReceta.Text = "Imprimir Receta"
        Me.btnImpReceta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImpReceta.UseVisualStyleBackColor = True
        '
        'chkVistaPrevia
        '
        Me.chkVistaPrevia.BackColor = System.Drawing.Color.Transparent
        Me.chkVistaPrevia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkVistaPrevia.ForeColor = System.Drawing.Color.Black
        Me.chkVistaPrevia.Location = New System.Drawing.Point(686, 509)
        Me.chkVistaPrevia.Name = "chkVistaPrevia"
        Me.chkVistaPrevia.Size = New System.Drawing.Size(210, 23)
        Me.chkVistaPrevia.TabIndex = 445
        Me.chkVistaPrevia.Tag = "12"
        Me.chkVistaPrevia.Text = "Vista Previa"
        Me.chkVistaPrevia.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'chkImprimirTodas
        '
        Me.chkImprimirTodas.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimirTodas.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkImprimirTodas.ForeColor = System.Drawing.Color.Black
        Me.chkImprimirTodas.Location = New System.Drawing.Point(686, 486)
        Me.chkImprimirTodas.Name = "chkImprimirTodas"
        Me.chkImprimirTodas.Size = New System.Drawing.Size(210, 23)
        Me.chkImprimirTodas.TabIndex = 445
        Me.chkImprimirTodas.Tag = "12"
        Me.chkImprimirTodas.Text = "Imprimir Todas las Recetas"
        Me.chkImprimirTodas.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'chkImprimirAlGuardar
        '
        Me.chkImprimirAlGuardar.BackColor = System.Drawing.Color.Transparent
        Me.chkImprimirAlGuardar.Checked = True
        Me.chkImprimirAlGuardar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImprimirAlGuardar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkImprimirAlGuardar.ForeColor = System.Drawing.Color.Black
        Me.chkImprimirAlGuardar.Location = New System.Drawing.Point(25, 507)
        Me.chkImprimirAlGuardar.Name = "chkImprimirAlGuardar"
        Me.chkImprimirAlGuardar.Size = New System.Drawing.Size(142, 23)
        Me.chkImprimirAlGuardar.TabIndex = 445
        Me.chkImprimirAlGuardar.Tag = "12"
        Me.chkImprimirAlGuardar.Text = "Imprimir Al Guardar"
        Me.chkImprimirAlGuardar.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'LabelEx43
        '
        Me.LabelEx43.AutoSize = True
        Me.LabelEx43.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx43.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx43.Location = New System.Drawing.Point(243, 27)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.Size = New System.Drawing.Size(151, 13)
        Me.LabelEx43.TabIndex = 444
        Me.LabelEx43.Text = "Nº de Orden Dispensación"
        '
        'txtTraOrdenDispensacion
        '
        Me.txtTraOrdenDispensacion.BackColor = System.Drawing.Color.White
        Me.txtTraOrdenDispensacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraOrdenDispensacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraOrdenDispensacion.CbBuscarEntidad = Nothing
        Me.txtTraOrdenDispensacion.CbBuscarPosicion = 0
        Me.txtTraOrdenDispensacion.CbDecimals = CType(2, Byte)
        Me.txtTraOrdenDispensacion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraOrdenDispensacion.CbEsRequerido = False
        Me.txtTraOrdenDispensacion.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraOrdenDispensacion.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraOrdenDispensacion.CbUserValues = Nothing
        Me.txtTraOrdenDispensacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraOrdenDispensacion.ForeColor = System.Drawing.Color.Black
        Me.txtTraOrdenDispensacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraOrdenDispensacion.Location = New System.Drawing.Point(400, 22)
        Me.txtTraOrdenDispensacion.Name = "txtTraOrdenDispensacion"
        Me.txtTraOrdenDispensacion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraOrdenDispensacion.Size = New System.Drawing.Size(137, 20)
        Me.txtTraOrdenDispensacion.TabIndex = 443
        Me.txtTraOrdenDispensacion.Tag = "12"
        '
        'btnGuardarySeguir
        '
        Me.btnGuardarySeguir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarySeguir.Image = CType(resources.GetObject("btnGuardarySeguir.Image"), System.Drawing.Image)
        Me.btnGuardarySeguir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGuardarySeguir.Location = New System.Drawing.Point(173, 486)
        Me.btnGuardarySeguir.Name = "btnGuardarySeguir"
        Me.btnGuardarySeguir.Size = New System.Drawing.Size(172, 44)
        Me.btnGuardarySeguir.TabIndex = 18
        Me.btnGuardarySeguir.Text = "Guardar y Nueva Receta"
        Me.btnGuardarySeguir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGuardarySeguir.UseVisualStyleBackColor = True
        '
        'btnImprimirReceta
        '
        Me.btnImprimirReceta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirReceta.Image = CType(resources.GetObject("btnImprimirReceta.Image"), System.Drawing.Image)
        Me.btnImprimirReceta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirReceta.Location = New System.Drawing.Point(349, 486)
        Me.btnImprimirReceta.Name = "btnImprimirReceta"
        Me.btnImprimirReceta.Size = New System.Drawing.Size(190, 44)
        Me.btnImprimirReceta.TabIndex = 19
        Me.btnImprimirReceta.Text = "Guardar - Imprimir Receta"
        Me.btnImprimirReceta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirReceta.UseVisualStyleBackColor = True
        '
        'dtTraFecDispensacion
        '
        Me.dtTraFecDispensacion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtTraFecDispensacion.CustomFormat = ""
        Me.dtTraFecDispensacion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtTraFecDispensacion.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtTraFecDispensacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTraFecDispensacion.Location = New System.Drawing.Point(763, 23)
        Me.dtTraFecDispensacion.Name = "dtTraFecDispensacion"
        Me.dtTraFecDispensacion.Size = New System.Drawing.Size(93, 20)
        Me.dtTraFecDispensacion.TabIndex = 10
        Me.dtTraFecDispensacion.Tag = "4"
        '
        'LabelEx22
        '
        Me.LabelEx22.AutoSize = True
        Me.LabelEx22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx22.Location = New System.Drawing.Point(590, 27)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.Size = New System.Drawing.Size(167, 13)
        Me.LabelEx22.TabIndex = 442
        Me.LabelEx22.Text = "Fecha Prevista Dispensacion"
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx21.Location = New System.Drawing.Point(99, 176)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx21.TabIndex = 440
        Me.LabelEx21.Text = "Unidades"
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx19.Location = New System.Drawing.Point(99, 127)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(149, 13)
        Me.LabelEx19.TabIndex = 440
        Me.LabelEx19.Text = "Duracion del tratamiento"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx20.Location = New System.Drawing.Point(183, 176)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(40, 13)
        Me.LabelEx20.TabIndex = 440
        Me.LabelEx20.Text = "Pauta"
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx18.Location = New System.Drawing.Point(10, 127)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(86, 13)
        Me.LabelEx18.TabIndex = 440
        Me.LabelEx18.Text = "Nº de Envases"
        '
        'txtTraUnidades
        '
        Me.txtTraUnidades.BackColor = System.Drawing.Color.White
        Me.txtTraUnidades.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraUnidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraUnidades.CbBuscarEntidad = Nothing
        Me.txtTraUnidades.CbBuscarPosicion = 0
        Me.txtTraUnidades.CbDecimals = CType(2, Byte)
        Me.txtTraUnidades.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraUnidades.CbEsRequerido = False
        Me.txtTraUnidades.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraUnidades.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraUnidades.CbUserValues = Nothing
        Me.txtTraUnidades.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraUnidades.ForeColor = System.Drawing.Color.Black
        Me.txtTraUnidades.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraUnidades.Location = New System.Drawing.Point(102, 193)
        Me.txtTraUnidades.Name = "txtTraUnidades"
        Me.txtTraUnidades.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraUnidades.Size = New System.Drawing.Size(66, 20)
        Me.txtTraUnidades.TabIndex = 13
        Me.txtTraUnidades.Tag = "12"
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx17.Location = New System.Drawing.Point(718, 127)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(61, 13)
        Me.LabelEx17.TabIndex = 440
        Me.LabelEx17.Text = "Posologia"
        '
        'txtTraDuracion
        '
        Me.txtTraDuracion.BackColor = System.Drawing.Color.White
        Me.txtTraDuracion.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraDuracion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraDuracion.CbBuscarEntidad = Nothing
        Me.txtTraDuracion.CbBuscarPosicion = 0
        Me.txtTraDuracion.CbDecimals = CType(2, Byte)
        Me.txtTraDuracion.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraDuracion.CbEsRequerido = False
        Me.txtTraDuracion.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraDuracion.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraDuracion.CbUserValues = Nothing
        Me.txtTraDuracion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraDuracion.ForeColor = System.Drawing.Color.Black
        Me.txtTraDuracion.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraDuracion.Location = New System.Drawing.Point(102, 144)
        Me.txtTraDuracion.Name = "txtTraDuracion"
        Me.txtTraDuracion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraDuracion.Size = New System.Drawing.Size(611, 20)
        Me.txtTraDuracion.TabIndex = 11
        Me.txtTraDuracion.Tag = "12"
        '
        'txtTraPauta
        '
        Me.txtTraPauta.BackColor = System.Drawing.Color.White
        Me.txtTraPauta.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraPauta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraPauta.CbBuscarEntidad = Nothing
        Me.txtTraPauta.CbBuscarPosicion = 0
        Me.txtTraPauta.CbDecimals = CType(2, Byte)
        Me.txtTraPauta.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraPauta.CbEsRequerido = False
        Me.txtTraPauta.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraPauta.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraPauta.CbUserValues = Nothing
        Me.txtTraPauta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraPauta.ForeColor = System.Drawing.Color.Black
        Me.txtTraPauta.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraPauta.Location = New System.Drawing.Point(186, 193)
        Me.txtTraPauta.Name = "txtTraPauta"
        Me.txtTraPauta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraPauta.Size = New System.Drawing.Size(394, 20)
        Me.txtTraPauta.TabIndex = 14
        Me.txtTraPauta.Tag = "12"
        '
        'txtTraNumEnvases
        '
        Me.txtTraNumEnvases.BackColor = System.Drawing.Color.White
        Me.txtTraNumEnvases.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraNumEnvases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraNumEnvases.CbBuscarEntidad = Nothing
        Me.txtTraNumEnvases.CbBuscarPosicion = 0
        Me.txtTraNumEnvases.CbDecimals = CType(2, Byte)
        Me.txtTraNumEnvases.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraNumEnvases.CbEsRequerido = False
        Me.txtTraNumEnvases.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraNumEnvases.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraNumEnvases.CbUserValues = Nothing
        Me.txtTraNumEnvases.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraNumEnvases.ForeColor = System.Drawing.Color.Black
        Me.txtTraNumEnvases.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraNumEnvases.Location = New System.Drawing.Point(13, 144)
        Me.txtTraNumEnvases.Name = "txtTraNumEnvases"
        Me.txtTraNumEnvases.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraNumEnvases.Size = New System.Drawing.Size(83, 20)
        Me.txtTraNumEnvases.TabIndex = 10
        Me.txtTraNumEnvases.Tag = "12"
        '
        'txtTraPosologia
        '
        Me.txtTraPosologia.BackColor = System.Drawing.Color.White
        Me.txtTraPosologia.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraPosologia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraPosologia.CbBuscarEntidad = Nothing
        Me.txtTraPosologia.CbBuscarPosicion = 0
        Me.txtTraPosologia.CbDecimals = CType(2, Byte)
        Me.txtTraPosologia.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraPosologia.CbEsRequerido = False
        Me.txtTraPosologia.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraPosologia.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraPosologia.CbUserValues = Nothing
        Me.txtTraPosologia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraPosologia.ForeColor = System.Drawing.Color.Black
        Me.txtTraPosologia.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraPosologia.Location = New System.Drawing.Point(719, 144)
        Me.txtTraPosologia.Name = "txtTraPosologia"
        Me.txtTraPosologia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraPosologia.Size = New System.Drawing.Size(137, 20)
        Me.txtTraPosologia.TabIndex = 12
        Me.txtTraPosologia.Tag = "12"
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx16.Location = New System.Drawing.Point(12, 28)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(84, 13)
        Me.LabelEx16.TabIndex = 438
        Me.LabelEx16.Text = "Medicamento"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTraMedicamento
        '
        Me.txtTraMedicamento.BackColor = System.Drawing.Color.White
        Me.txtTraMedicamento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraMedicamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraMedicamento.CbBuscarEntidad = ""
        Me.txtTraMedicamento.CbBuscarPosicion = 0
        Me.txtTraMedicamento.CbDecimals = CType(4, Byte)
        Me.txtTraMedicamento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraMedicamento.CbEsRequerido = False
        Me.txtTraMedicamento.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraMedicamento.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraMedicamento.CbUserValues = Nothing
        Me.txtTraMedicamento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraMedicamento.ForeColor = System.Drawing.Color.Black
        Me.txtTraMedicamento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraMedicamento.Location = New System.Drawing.Point(12, 45)
        Me.txtTraMedicamento.Multiline = True
        Me.txtTraMedicamento.Name = "txtTraMedicamento"
        Me.txtTraMedicamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraMedicamento.Size = New System.Drawing.Size(845, 73)
        Me.txtTraMedicamento.TabIndex = 9
        Me.txtTraMedicamento.Tag = "33"
        '
        'txtTraInfoPaciente
        '
        Me.txtTraInfoPaciente.BackColor = System.Drawing.Color.White
        Me.txtTraInfoPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraInfoPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraInfoPaciente.CbBuscarEntidad = ""
        Me.txtTraInfoPaciente.CbBuscarPosicion = 0
        Me.txtTraInfoPaciente.CbDecimals = CType(4, Byte)
        Me.txtTraInfoPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraInfoPaciente.CbEsRequerido = False
        Me.txtTraInfoPaciente.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraInfoPaciente.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraInfoPaciente.CbUserValues = Nothing
        Me.txtTraInfoPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraInfoPaciente.ForeColor = System.Drawing.Color.Black
        Me.txtTraInfoPaciente.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraInfoPaciente.Location = New System.Drawing.Point(11, 313)
        Me.txtTraInfoPaciente.Multiline = True
        Me.txtTraInfoPaciente.Name = "txtTraInfoPaciente"
        Me.txtTraInfoPaciente.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraInfoPaciente.Size = New System.Drawing.Size(845, 73)
        Me.txtTraInfoPaciente.TabIndex = 16
        Me.txtTraInfoPaciente.Tag = "33"
        '
        'LabelEx42
        '
        Me.LabelEx42.AutoSize = True
        Me.LabelEx42.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx42.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx42.Location = New System.Drawing.Point(11, 299)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.Size = New System.Drawing.Size(149, 13)
        Me.LabelEx42.TabIndex = 437
        Me.LabelEx42.Text = "Instrucciones al Paciente"
        '
        'txtTraInfoFarmaceutico
        '
        Me.txtTraInfoFarmaceutico.BackColor = System.Drawing.Color.White
        Me.txtTraInfoFarmaceutico.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraInfoFarmaceutico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraInfoFarmaceutico.CbBuscarEntidad = ""
        Me.txtTraInfoFarmaceutico.CbBuscarPosicion = 0
        Me.txtTraInfoFarmaceutico.CbDecimals = CType(4, Byte)
        Me.txtTraInfoFarmaceutico.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraInfoFarmaceutico.CbEsRequerido = False
        Me.txtTraInfoFarmaceutico.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraInfoFarmaceutico.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraInfoFarmaceutico.CbUserValues = Nothing
        Me.txtTraInfoFarmaceutico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraInfoFarmaceutico.ForeColor = System.Drawing.Color.Black
        Me.txtTraInfoFarmaceutico.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraInfoFarmaceutico.Location = New System.Drawing.Point(11, 236)
        Me.txtTraInfoFarmaceutico.Multiline = True
        Me.txtTraInfoFarmaceutico.Name = "txtTraInfoFarmaceutico"
        Me.txtTraInfoFarmaceutico.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraInfoFarmaceutico.Size = New System.Drawing.Size(845, 60)
        Me.txtTraInfoFarmaceutico.TabIndex = 15
        Me.txtTraInfoFarmaceutico.Tag = "33"
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx23.Location = New System.Drawing.Point(11, 222)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(167, 13)
        Me.LabelEx23.TabIndex = 437
        Me.LabelEx23.Text = "Información al farmaceutico"
        '
        'txtTraObservaciones
        '
        Me.txtTraObservaciones.BackColor = System.Drawing.Color.White
        Me.txtTraObservaciones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtTraObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTraObservaciones.CbBuscarEntidad = ""
        Me.txtTraObservaciones.CbBuscarPosicion = 0
        Me.txtTraObservaciones.CbDecimals = CType(4, Byte)
        Me.txtTraObservaciones.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtTraObservaciones.CbEsRequerido = False
        Me.txtTraObservaciones.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtTraObservaciones.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtTraObservaciones.CbUserValues = Nothing
        Me.txtTraObservaciones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTraObservaciones.ForeColor = System.Drawing.Color.Black
        Me.txtTraObservaciones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtTraObservaciones.Location = New System.Drawing.Point(11, 403)
        Me.txtTraObservaciones.Multiline = True
        Me.txtTraObservaciones.Name = "txtTraObservaciones"
        Me.txtTraObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraObservaciones.Size = New System.Drawing.Size(845, 73)
        Me.txtTraObservaciones.TabIndex = 17
        Me.txtTraObservaciones.Tag = "33"
        '
        'LabelEx218
        '
        Me.LabelEx218.AutoSize = True
        Me.LabelEx218.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx218.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx218.Location = New System.Drawing.Point(11, 389)
        Me.LabelEx218.Name = "LabelEx218"
        Me.LabelEx218.Size = New System.Drawing.Size(90, 13)
        Me.LabelEx218.TabIndex = 437
        Me.LabelEx218.Text = "Observaciones"
        '
        'BtnBuscarMedicamento
        '
        Me.BtnBuscarMedicamento.Location = New System.Drawing.Point(12, 47)
        Me.BtnBuscarMedicamento.Name = "BtnBuscarMedicamento"
        Me.BtnBuscarMedicamento.Size = New System.Drawing.Size(29, 25)
        Me.BtnBuscarMedicamento.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarMedicamento.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarMedicamento.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarMedicamento.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarMedicamento.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarMedicamento.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarMedicamento.TabIndex = 420
        Me.BtnBuscarMedicamento.Tag = "medicamento"
        Me.BtnBuscarMedicamento.Values.Text = ""
        '
        'txthistratamientofarmacologico_7
        '
        Me.txthistratamientofarmacologico_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_7.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_7.CbBuscarPosicion = 2
        Me.txthistratamientofarmacologico_7.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_7.CbEsRequerido = False
        Me.txthistratamientofarmacologico_7.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_7.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_7.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_7.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_7.Location = New System.Drawing.Point(286, 51)
        Me.txthistratamientofarmacologico_7.Multiline = True
        Me.txthistratamientofarmacologico_7.Name = "txthistratamientofarmacologico_7"
        Me.txthistratamientofarmacologico_7.ReadOnly = True
        Me.txthistratamientofarmacologico_7.Size = New System.Drawing.Size(345, 20)
        Me.txthistratamientofarmacologico_7.TabIndex = 419
        Me.txthistratamientofarmacologico_7.Tag = "7"
        '
        'txthistratamientofarmacologico_6
        '
        Me.txthistratamientofarmacologico_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_6.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_6.CbBuscarPosicion = 1
        Me.txthistratamientofarmacologico_6.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_6.CbEsRequerido = False
        Me.txthistratamientofarmacologico_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_6.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_6.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_6.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_6.Location = New System.Drawing.Point(45, 51)
        Me.txthistratamientofarmacologico_6.Name = "txthistratamientofarmacologico_6"
        Me.txthistratamientofarmacologico_6.ReadOnly = True
        Me.txthistratamientofarmacologico_6.Size = New System.Drawing.Size(240, 20)
        Me.txthistratamientofarmacologico_6.TabIndex = 418
        Me.txthistratamientofarmacologico_6.Tag = "6"
        '
        'txthistratamientofarmacologico_8
        '
        Me.txthistratamientofarmacologico_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_8.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_8.CbBuscarPosicion = 3
        Me.txthistratamientofarmacologico_8.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_8.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_8.CbEsRequerido = False
        Me.txthistratamientofarmacologico_8.CbFormat = CLPTextBox.tbFormats.NumeroEntero
        Me.txthistratamientofarmacologico_8.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_8.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_8.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_8.Location = New System.Drawing.Point(632, 51)
        Me.txthistratamientofarmacologico_8.Name = "txthistratamientofarmacologico_8"
        Me.txthistratamientofarmacologico_8.ReadOnly = True
        Me.txthistratamientofarmacologico_8.Size = New System.Drawing.Size(50, 20)
        Me.txthistratamientofarmacologico_8.TabIndex = 421
        Me.txthistratamientofarmacologico_8.Tag = "8"
        Me.txthistratamientofarmacologico_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx207
        '
        Me.LabelEx207.AutoSize = True
        Me.LabelEx207.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx207.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx207.Location = New System.Drawing.Point(286, 35)
        Me.LabelEx207.Name = "LabelEx207"
        Me.LabelEx207.Size = New System.Drawing.Size(152, 13)
        Me.LabelEx207.TabIndex = 423
        Me.LabelEx207.Text = "Descripción Medicamento"
        '
        'LabelEx168
        '
        Me.LabelEx168.AutoSize = True
        Me.LabelEx168.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx168.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx168.Location = New System.Drawing.Point(45, 36)
        Me.LabelEx168.Name = "LabelEx168"
        Me.LabelEx168.Size = New System.Drawing.Size(131, 13)
        Me.LabelEx168.TabIndex = 424
        Me.LabelEx168.Text = "Nombre Medicamento"
        '
        'LabelEx212
        '
        Me.LabelEx212.AutoSize = True
        Me.LabelEx212.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx212.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx212.Location = New System.Drawing.Point(629, 37)
        Me.LabelEx212.Name = "LabelEx212"
        Me.LabelEx212.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx212.TabIndex = 422
        Me.LabelEx212.Text = "Unidades"
        '
        'txthistratamientofarmacologico_5
        '
        Me.txthistratamientofarmacologico_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthistratamientofarmacologico_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthistratamientofarmacologico_5.CbBuscarEntidad = "medicamento"
        Me.txthistratamientofarmacologico_5.CbBuscarPosicion = 0
        Me.txthistratamientofarmacologico_5.CbDecimals = CType(2, Byte)
        Me.txthistratamientofarmacologico_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthistratamientofarmacologico_5.CbEsRequerido = False
        Me.txthistratamientofarmacologico_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthistratamientofarmacologico_5.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthistratamientofarmacologico_5.CbUserValues = Nothing
        Me.txthistratamientofarmacologico_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthistratamientofarmacologico_5.ForeColor = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthistratamientofarmacologico_5.Location = New System.Drawing.Point(52, 51)
        Me.txthistratamientofarmacologico_5.Name = "txthistratamientofarmacologico_5"
        Me.txthistratamientofarmacologico_5.ReadOnly = True
        Me.txthistratamientofarmacologico_5.Size = New System.Drawing.Size(100, 20)
        Me.txthistratamientofarmacologico_5.TabIndex = 417
        Me.txthistratamientofarmacologico_5.Tag = "5"
        Me.txthistratamientofarmacologico_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HCEpiDiagnostico
        '
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_11)
        Me.HCEpiDiagnostico.Controls.Add(Me.LabelEx142)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_6)
        Me.HCEpiDiagnostico.Controls.Add(Me.BtnBuscarDiagCie10_medico)
        Me.HCEpiDiagnostico.Controls.Add(Me.LabelEx145)
        Me.HCEpiDiagnostico.Controls.Add(Me.LabelEx144)
        Me.HCEpiDiagnostico.Controls.Add(Me.LabelEx139)
        Me.HCEpiDiagnostico.Controls.Add(Me.LabelEx138)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_7)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_4)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_2)
        Me.HCEpiDiagnostico.Controls.Add(Me.cmbhisdiagnosticomedico_3)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_1)
        Me.HCEpiDiagnostico.Controls.Add(Me.txthisdiagnosticomedico_0)
        Me.HCEpiDiagnostico.Key = "HCEpiDiagnostico"
        Me.HCEpiDiagnostico.Location = New System.Drawing.Point(1, 27)
        Me.HCEpiDiagnostico.Name = "HCEpiDiagnostico"
        Me.HCEpiDiagnostico.Size = New System.Drawing.Size(1252, 653)
        Me.HCEpiDiagnostico.TabIndex = 5
        Me.HCEpiDiagnostico.TabVisible = False
        Me.HCEpiDiagnostico.Text = "Diagnostico"
        '
        'txthisdiagnosticomedico_11
        '
        Me.txthisdiagnosticomedico_11.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_11.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthisdiagnosticomedico_11.Location = New System.Drawing.Point(365, 29)
        Me.txthisdiagnosticomedico_11.Name = "txthisdiagnosticomedico_11"
        Me.txthisdiagnosticomedico_11.Size = New System.Drawing.Size(94, 20)
        Me.txthisdiagnosticomedico_11.TabIndex = 399
        Me.txthisdiagnosticomedico_11.Tag = "11"
        '
        'LabelEx142
        '
        Me.LabelEx142.AutoSize = True
        Me.LabelEx142.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx142.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx142.Location = New System.Drawing.Point(316, 32)
        Me.LabelEx142.Name = "LabelEx142"
        Me.LabelEx142.Size = New System.Drawing.Size(52, 13)
        Me.LabelEx142.TabIndex = 400
        Me.LabelEx142.Text = "Fecha  : "
        '
        'txthisdiagnosticomedico_6
        '
        Me.txthisdiagnosticomedico_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisdiagnosticomedico_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisdiagnosticomedico_6.CbBuscarEntidad = "diagcie10"
        Me.txthisdiagnosticomedico_6.CbBuscarPosicion = 2
        Me.txthisdiagnosticomedico_6.CbDecimals = CType(4, Byte)
        Me.txthisdiagnosticomedico_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisdiagnosticomedico_6.CbEsRequerido = False
        Me.txthisdiagnosticomedico_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisdiagnosticomedico_6.CbTipoTexto = CLPTextBox.TipTexto.Numeros
        Me.txthisdiagnosticomedico_6.CbUserValues = Nothing
        Me.txthisdiagnosticomedico_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisdiagnosticomedico_6.ForeColor = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisdiagnosticomedico_6.Location = New System.Drawing.Point(28, 106)
        Me.txthisdiagnosticomedico_6.Multiline = True
        Me.txthisdiagnosticomedico_6.Name = "txthisdiagnosticomedico_6"
        Me.txthisdiagnosticomedico_6.ReadOnly = True
        Me.txthisdiagnosticomedico_6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisdiagnosticomedico_6.Size = New System.Drawing.Size(730, 36)
        Me.txthisdiagnosticomedico_6.TabIndex = 394
        Me.txthisdiagnosticomedico_6.Tag = "6"
        '
        'BtnBuscarDiagCie10_medico
        '
        Me.BtnBuscarDiagCie10_medico.Location = New System.Drawing.Point(26, 62)
        Me.BtnBuscarDiagCie10_medico.Name = "BtnBuscarDiagCie10_medico"
        Me.BtnBuscarDiagCie10_medico.Size = New System.Drawing.Size(29, 25)
        Me.BtnBuscarDiagCie10_medico.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarDiagCie10_medico.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarDiagCie10_medico.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarDiagCie10_medico.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarDiagCie10_medico.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarDiagCie10_medico.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.BtnBuscarDiagCie10_medico.TabIndex = 388
        Me.BtnBuscarDiagCie10_medico.Tag = "diagcie10"
        Me.BtnBuscarDiagCie10_medico.Values.Text = ""
        '
        'LabelEx145
        '
        Me.LabelEx145.AutoSize = True
        Me.LabelEx145.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx145.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx145.Location = New System.Drawing.Point(25, 153)
        Me.LabelEx145.Name = "LabelEx145"
    End Sub

End Class
