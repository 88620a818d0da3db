Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition

        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        Me.btnVerAutorizaciones.Location = New System.Drawing.Point(1064, 396)
        Me.btnVerAutorizaciones.Name = "btnVerAutorizaciones"
        Me.btnVerAutorizaciones.Size = New System.Drawing.Size(112, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnVerAutorizaciones, Nothing)
        Me.btnVerAutorizaciones.TabIndex = 423423538
        Me.btnVerAutorizaciones.Values.Text = "Ver Autorizaciones"
        Me.btnAñadirSesiones.Location = New System.Drawing.Point(925, 396)
        Me.btnAñadirSesiones.Name = "btnAñadirSesiones"
        Me.btnAñadirSesiones.Size = New System.Drawing.Size(133, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnAñadirSesiones, Nothing)
        Me.btnAñadirSesiones.TabIndex = 423423538
        Me.btnAñadirSesiones.Values.Text = "Añadir Sesiones RHB"
        Me.btnActualizaCitasFisio.Location = New System.Drawing.Point(881, 286)
        Me.btnActualizaCitasFisio.Name = "btnActualizaCitasFisio"
        Me.btnActualizaCitasFisio.Size = New System.Drawing.Size(95, 27)
        Me.ToolTipController1.SetSuperTip(Me.btnActualizaCitasFisio, Nothing)
        Me.btnActualizaCitasFisio.TabIndex = 423423544
        Me.btnActualizaCitasFisio.Values.Text = "Cambiar Fisio"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelEx4)
        Me.GroupBox3.Controls.Add(Me.txtHospital)
        Me.GroupBox3.Controls.Add(Me.txtMedicoProcedencia)
        Me.GroupBox3.Controls.Add(Me.txtDescripcionTrata)
        Me.GroupBox3.Controls.Add(Me.LabelEx3)
        Me.GroupBox3.Controls.Add(Me.txtNumHC)
        Me.GroupBox3.Controls.Add(Me.txtidTratamiento)
        Me.GroupBox3.Controls.Add(Me.LabelEx13)
        Me.GroupBox3.Controls.Add(Me.txtObservaciones)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.LabelEx40)
        Me.GroupBox3.Controls.Add(Me.txtMedico)
        Me.GroupBox3.Controls.Add(Me.txtFisio)
        Me.GroupBox3.Controls.Add(Me.LabelEx51)
        Me.GroupBox3.Controls.Add(Me.txtConcepto)
        Me.GroupBox3.Controls.Add(Me.btnBuscarMedico)
        Me.GroupBox3.Controls.Add(Me.LabelEx23)
        Me.GroupBox3.Controls.Add(Me.btnBuscarFisio)
        Me.GroupBox3.Controls.Add(Me.LabelEx22)
        Me.GroupBox3.Controls.Add(Me.btnBuscarConcepto)
        Me.GroupBox3.Controls.Add(Me.LabelEx18)
        Me.GroupBox3.Controls.Add(Me.LabelEx17)
        Me.GroupBox3.Controls.Add(Me.LabelEx15)
        Me.GroupBox3.Controls.Add(Me.txtEntidad)
        Me.GroupBox3.Controls.Add(Me.txtEpisodioClinico)
        Me.GroupBox3.Controls.Add(Me.txtPaciente)
        Me.GroupBox3.Controls.Add(Me.LabelEx7)
        Me.GroupBox3.Controls.Add(Me.LabelEx55)
        Me.GroupBox3.Controls.Add(Me.LabelEx36)
        Me.GroupBox3.Controls.Add(Me.LabelEx44)
        Me.GroupBox3.Controls.Add(Me.dtFecFin)
        Me.GroupBox3.Controls.Add(Me.dtFechaAH)
        Me.GroupBox3.Controls.Add(Me.dtFechaIQ)
        Me.GroupBox3.Controls.Add(Me.dtFecIni)
        Me.GroupBox3.Controls.Add(Me.txtNumAutorizacion)
        Me.GroupBox3.Controls.Add(Me.txtNumExpediente)
        Me.GroupBox3.Controls.Add(Me.txtNumSS)
        Me.GroupBox3.Controls.Add(Me.text_24)
        Me.GroupBox3.Controls.Add(Me.LabelEx5)
        Me.GroupBox3.Controls.Add(Me.LabelEx1)
        Me.GroupBox3.Controls.Add(Me.LabelEx21)
        Me.GroupBox3.Controls.Add(Me.btnBuscarEntidad)
        Me.GroupBox3.Controls.Add(Me.btnBuscarEpisodio)
        Me.GroupBox3.Controls.Add(Me.LabelEx6)
        Me.GroupBox3.Controls.Add(Me.LabelEx2)
        Me.GroupBox3.Controls.Add(Me.BtnBuscarPaciente)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(864, 426)
        Me.ToolTipController1.SetSuperTip(Me.GroupBox3, Nothing)
        Me.GroupBox3.TabIndex = 423423503
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tratamiento"
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(34, 368)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(127, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx4, Nothing)
        Me.LabelEx4.TabIndex = 423423501
        Me.LabelEx4.Text = "Procedencia - Medico"
        '
        'txtHospital
        '
        Me.txtHospital.BackColor = System.Drawing.Color.White
        Me.txtHospital.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtHospital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHospital.CbBuscarEntidad = Nothing
        Me.txtHospital.CbBuscarPosicion = 0
        Me.txtHospital.CbDecimals = CType(2, Byte)
        Me.txtHospital.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtHospital.CbEsRequerido = False
        Me.txtHospital.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtHospital.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtHospital.CbUserValues = Nothing
        Me.txtHospital.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtHospital.ForeColor = System.Drawing.Color.Black
        Me.txtHospital.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtHospital.Location = New System.Drawing.Point(35, 344)
        Me.txtHospital.MaxLength = 50
        Me.txtHospital.Name = "txtHospital"
        Me.txtHospital.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtHospital, Nothing)
        Me.txtHospital.TabIndex = 5
        Me.txtHospital.Tag = "1"
        '
        'txtMedicoProcedencia
        '
        Me.txtMedicoProcedencia.BackColor = System.Drawing.Color.White
        Me.txtMedicoProcedencia.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtMedicoProcedencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMedicoProcedencia.CbBuscarEntidad = Nothing
        Me.txtMedicoProcedencia.CbBuscarPosicion = 0
        Me.txtMedicoProcedencia.CbDecimals = CType(2, Byte)
        Me.txtMedicoProcedencia.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtMedicoProcedencia.CbEsRequerido = False
        Me.txtMedicoProcedencia.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtMedicoProcedencia.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtMedicoProcedencia.CbUserValues = Nothing
        Me.txtMedicoProcedencia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtMedicoProcedencia.ForeColor = System.Drawing.Color.Black
        Me.txtMedicoProcedencia.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtMedicoProcedencia.Location = New System.Drawing.Point(35, 383)
        Me.txtMedicoProcedencia.MaxLength = 50
        Me.txtMedicoProcedencia.Name = "txtMedicoProcedencia"
        Me.txtMedicoProcedencia.Size = New System.Drawing.Size(316, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtMedicoProcedencia, Nothing)
        Me.txtMedicoProcedencia.TabIndex = 6
        Me.txtMedicoProcedencia.Tag = "1"
        '
        'txtDescripcionTrata
        '
        Me.txtDescripcionTrata.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDescripcionTrata.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDescripcionTrata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescripcionTrata.CbBuscarEntidad = Nothing
        Me.txtDescripcionTrata.CbBuscarPosicion = 0
        Me.txtDescripcionTrata.CbDecimals = CType(2, Byte)
        Me.txtDescripcionTrata.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDescripcionTrata.CbEsRequerido = False
        Me.txtDescripcionTrata.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtDescripcionTrata.CbTipoTexto = CLPTextBox.TipTexto.Codigo
        Me.txtDescripcionTrata.CbUserValues = Nothing
        Me.txtDescripcionTrata.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescripcionTrata.ForeColor = System.Drawing.Color.Red
        Me.txtDescripcionTrata.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtDescripcionTrata.Location = New System.Drawing.Point(7, 46)
        Me.txtDescripcionTrata.MaxLength = 50
        Me.txtDescripcionTrata.Name = "txtDescripcionTrata"
        Me.txtDescripcionTrata.ReadOnly = True
        Me.txtDescripcionTrata.Size = New System.Drawing.Size(540, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtDescripcionTrata, Nothing)
        Me.txtDescripcionTrata.TabIndex = 423423511
        Me.txtDescripcionTrata.Tag = "3"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(35, 328)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(130, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx3, Nothing)
        Me.LabelEx3.TabIndex = 423423501
        Me.LabelEx3.Text = "Procedencia- Hospital"
        '
        'txtNumHC
        '
        Me.txtNumHC.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHC.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumHC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumHC.CbBuscarEntidad = "CfgContador"
        Me.txtNumHC.CbBuscarPosicion = 1
        Me.txtNumHC.CbDecimals = CType(2, Byte)
        Me.txtNumHC.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumHC.CbEsRequerido = False
        Me.txtNumHC.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtNumHC.CbTipoTexto = CLPTextBox.TipTexto.Codigo
        Me.txtNumHC.CbUserValues = Nothing
        Me.txtNumHC.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumHC.ForeColor = System.Drawing.Color.Red
        Me.txtNumHC.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumHC.Location = New System.Drawing.Point(35, 157)
        Me.txtNumHC.Name = "txtNumHC"
        Me.txtNumHC.ReadOnly = True
        Me.txtNumHC.Size = New System.Drawing.Size(42, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumHC, Nothing)
        Me.txtNumHC.TabIndex = 423423515
        Me.txtNumHC.Tag = ""
        Me.txtNumHC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtidTratamiento
        '
        Me.txtidTratamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidTratamiento.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidTratamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidTratamiento.CbBuscarEntidad = "CfgContador"
        Me.txtidTratamiento.CbBuscarPosicion = 1
        Me.txtidTratamiento.CbDecimals = CType(2, Byte)
        Me.txtidTratamiento.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidTratamiento.CbEsRequerido = False
        Me.txtidTratamiento.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtidTratamiento.CbTipoTexto = CLPTextBox.TipTexto.Codigo
        Me.txtidTratamiento.CbUserValues = Nothing
        Me.txtidTratamiento.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidTratamiento.ForeColor = System.Drawing.Color.Red
        Me.txtidTratamiento.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidTratamiento.Location = New System.Drawing.Point(107, 12)
        Me.txtidTratamiento.Name = "txtidTratamiento"
        Me.txtidTratamiento.ReadOnly = True
        Me.txtidTratamiento.Size = New System.Drawing.Size(94, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtidTratamiento, Nothing)
        Me.txtidTratamiento.TabIndex = 423423515
        Me.txtidTratamiento.Tag = "0"
        Me.txtidTratamiento.Visible = False
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(6, 31)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(72, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx13, Nothing)
        Me.LabelEx13.TabIndex = 423423535
        Me.LabelEx13.Text = "Descripcion"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.White
        Me.txtObservaciones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.CbBuscarEntidad = Nothing
        Me.txtObservaciones.CbBuscarPosicion = 0
        Me.txtObservaciones.CbDecimals = CType(2, Byte)
        Me.txtObservaciones.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtObservaciones.CbEsRequerido = False
        Me.txtObservaciones.CbFormat = CLPTextBox.tbFormats.Todos
        Me.txtObservaciones.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtObservaciones.CbUserValues = Nothing
        Me.txtObservaciones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservaciones.ForeColor = System.Drawing.Color.Black
        Me.txtObservaciones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtObservaciones.Location = New System.Drawing.Point(559, 10)
        Me.txtObservaciones.MaxLength = 50
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(299, 56)
        Me.ToolTipController1.SetSuperTip(Me.txtObservaciones, Nothing)
        Me.txtObservaciones.TabIndex = 3
        Me.txtObservaciones.Tag = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCopiarHoras)
        Me.GroupBox2.Controls.Add(Me.GCTratamiento)
        Me.GroupBox2.Controls.Add(Me.btnEliminarTratamiento)
        Me.GroupBox2.Controls.Add(Me.btnNuevoTratamiento)
        Me.GroupBox2.Controls.Add(Me.LabelEx64)
        Me.GroupBox2.Controls.Add(Me.LabelEx41)
        Me.GroupBox2.Controls.Add(Me.dtHoras)
        Me.GroupBox2.Controls.Add(Me.btnGenerarCitasAut)
        Me.GroupBox2.Controls.Add(Me.btnEstablecerCitas)
        Me.GroupBox2.Controls.Add(Me.LabelEx31)
        Me.GroupBox2.Controls.Add(Me.LabelEx30)
        Me.GroupBox2.Controls.Add(Me.LabelEx29)
        Me.GroupBox2.Controls.Add(Me.LabelEx28)
        Me.GroupBox2.Controls.Add(Me.LabelEx27)
        Me.GroupBox2.Controls.Add(Me.LabelEx24)
        Me.GroupBox2.Controls.Add(Me.LabelEx26)
        Me.GroupBox2.Controls.Add(Me.txtNumSesiones)
        Me.GroupBox2.Controls.Add(Me.dtDomingo)
        Me.GroupBox2.Controls.Add(Me.dtSabado)
        Me.GroupBox2.Controls.Add(Me.dtViernes)
        Me.GroupBox2.Controls.Add(Me.dtJueves)
        Me.GroupBox2.Controls.Add(Me.dtMiercoles)
        Me.GroupBox2.Controls.Add(Me.dtMartes)
        Me.GroupBox2.Controls.Add(Me.dtLunes)
        Me.GroupBox2.Controls.Add(Me.LabelEx25)
        Me.GroupBox2.Location = New System.Drawing.Point(357, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(501, 320)
        Me.ToolTipController1.SetSuperTip(Me.GroupBox2, Nothing)
        Me.GroupBox2.TabIndex = 423423502
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuracion citas"
        '
        'btnCopiarHoras
        '
        Me.btnCopiarHoras.Location = New System.Drawing.Point(57, 236)
        Me.btnCopiarHoras.Name = "btnCopiarHoras"
        Me.btnCopiarHoras.Size = New System.Drawing.Size(81, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnCopiarHoras, Nothing)
        Me.btnCopiarHoras.TabIndex = 423423508
        Me.btnCopiarHoras.Values.Text = "Copiar horas"
        '
        'GCTratamiento
        '
        Me.GCTratamiento.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCTratamiento.EmbeddedNavigator.Name = ""
        Me.GCTratamiento.Location = New System.Drawing.Point(144, 50)
        Me.GCTratamiento.LookAndFeel.SkinName = "Coffee"
        Me.GCTratamiento.MainView = Me.GVTratamiento
        Me.GCTratamiento.Name = "GCTratamiento"
        Me.GCTratamiento.Size = New System.Drawing.Size(351, 264)
        Me.GCTratamiento.TabIndex = 423423539
        Me.GCTratamiento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVTratamiento, Me.LV})
        '
        'GVTratamiento
        '
        Me.GVTratamiento.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.Empty.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVTratamiento.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTratamiento.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVTratamiento.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVTratamiento.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTratamiento.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FocusedRow.Options.UseFont = True
        Me.GVTratamiento.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTratamiento.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVTratamiento.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTratamiento.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTratamiento.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTratamiento.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTratamiento.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTratamiento.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVTratamiento.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVTratamiento.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVTratamiento.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.GroupRow.Options.UseFont = True
        Me.GVTratamiento.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVTratamiento.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVTratamiento.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVTratamiento.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVTratamiento.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTratamiento.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVTratamiento.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVTratamiento.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.OddRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.OddRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVTratamiento.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVTratamiento.Appearance.Preview.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.Preview.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.Row.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.Row.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVTratamiento.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVTratamiento.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVTratamiento.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVTratamiento.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVTratamiento.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVTratamiento.Appearance.SelectedRow.Options.UseFont = True
        Me.GVTratamiento.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVTratamiento.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVTratamiento.Appearance.VertLine.Options.UseBackColor = True
        Me.GVTratamiento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVTratamiento.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GVTratamiento.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GVTratamiento.GridControl = Me.GCTratamiento
        Me.GVTratamiento.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVTratamiento.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVTratamiento.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVTratamiento.Name = "GVTratamiento"
        Me.GVTratamiento.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVTratamiento.OptionsCustomization.AllowRowSizing = True
        Me.GVTratamiento.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVTratamiento.OptionsPrint.AutoWidth = False
        Me.GVTratamiento.OptionsPrint.ExpandAllGroups = False
        Me.GVTratamiento.OptionsPrint.PrintDetails = True
        Me.GVTratamiento.OptionsPrint.PrintFilterInfo = True
        Me.GVTratamiento.OptionsPrint.UsePrintStyles = True
        Me.GVTratamiento.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVTratamiento.OptionsSelection.MultiSelect = True
        Me.GVTratamiento.OptionsView.ColumnAutoWidth = False
        Me.GVTratamiento.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVTratamiento.OptionsView.ShowAutoFilterRow = True
        Me.GVTratamiento.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVTratamiento.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVTratamiento.OptionsView.ShowFooter = True
        Me.GVTratamiento.OptionsView.ShowGroupedColumns = True
        Me.GVTratamiento.OptionsView.ShowGroupPanel = False
        Me.GVTratamiento.PaintStyleName = "MixedXP"
        Me.GVTratamiento.RowHeight = 22
        Me.GVTratamiento.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVTratamiento.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCTratamiento
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'btnEliminarTratamiento
        '
        Me.btnEliminarTratamiento.Location = New System.Drawing.Point(398, 17)
        Me.btnEliminarTratamiento.Name = "btnEliminarTratamiento"
        Me.btnEliminarTratamiento.Size = New System.Drawing.Size(85, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnEliminarTratamiento, Nothing)
        Me.btnEliminarTratamiento.TabIndex = 22
        Me.btnEliminarTratamiento.Values.Text = "Eliminar Trat."
        '
        'btnNuevoTratamiento
        '
        Me.btnNuevoTratamiento.Location = New System.Drawing.Point(312, 17)
        Me.btnNuevoTratamiento.Name = "btnNuevoTratamiento"
        Me.btnNuevoTratamiento.Size = New System.Drawing.Size(80, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnNuevoTratamiento, Nothing)
        Me.btnNuevoTratamiento.TabIndex = 22
        Me.btnNuevoTratamiento.Values.Text = "Nuevo Trat."
        '
        'LabelEx64
        '
        Me.LabelEx64.AutoSize = True
        Me.LabelEx64.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx64.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx64.Location = New System.Drawing.Point(157, 17)
        Me.LabelEx64.Name = "LabelEx64"
        Me.LabelEx64.Size = New System.Drawing.Size(104, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx64, Nothing)
        Me.LabelEx64.TabIndex = 423423507
        Me.LabelEx64.Text = "Tratamiento RHB"
        '
        'LabelEx41
        '
        Me.LabelEx41.AutoSize = True
        Me.LabelEx41.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx41.Location = New System.Drawing.Point(24, 217)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.Size = New System.Drawing.Size(41, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx41, Nothing)
        Me.LabelEx41.TabIndex = 423423507
        Me.LabelEx41.Text = "Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'dtHoras
        '
        Me.dtHoras.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtHoras.Checked = False
        Me.dtHoras.CustomFormat = "HH:mm"
        Me.dtHoras.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoras.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoras.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoras.Location = New System.Drawing.Point(69, 213)
        Me.dtHoras.Name = "dtHoras"
        Me.dtHoras.ShowUpDown = True
        Me.dtHoras.Size = New System.Drawing.Size(69, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtHoras, Nothing)
        Me.dtHoras.TabIndex = 423423506
        Me.dtHoras.Tag = "2"
        '
        'btnGenerarCitasAut
        '
        Me.btnGenerarCitasAut.Location = New System.Drawing.Point(6, 264)
        Me.btnGenerarCitasAut.Name = "btnGenerarCitasAut"
        Me.btnGenerarCitasAut.Size = New System.Drawing.Size(132, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnGenerarCitasAut, Nothing)
        Me.btnGenerarCitasAut.TabIndex = 423423505
        Me.btnGenerarCitasAut.Values.Text = "Generar citas aut."
        '
        'btnEstablecerCitas
        '
        Me.btnEstablecerCitas.Location = New System.Drawing.Point(6, 291)
        Me.btnEstablecerCitas.Name = "btnEstablecerCitas"
        Me.btnEstablecerCitas.Size = New System.Drawing.Size(132, 23)
        Me.ToolTipController1.SetSuperTip(Me.btnEstablecerCitas, Nothing)
        Me.btnEstablecerCitas.TabIndex = 423423505
        Me.btnEstablecerCitas.Values.Text = "Establecer citas Manual"
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx31.Location = New System.Drawing.Point(8, 188)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(57, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx31, Nothing)
        Me.LabelEx31.TabIndex = 423423504
        Me.LabelEx31.Text = "Domingo"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(16, 164)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx30, Nothing)
        Me.LabelEx30.TabIndex = 423423504
        Me.LabelEx30.Text = "Sabado"
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx29.Location = New System.Drawing.Point(16, 140)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(49, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx29, Nothing)
        Me.LabelEx29.TabIndex = 423423504
        Me.LabelEx29.Text = "Viernes"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(18, 116)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx28, Nothing)
        Me.LabelEx28.TabIndex = 423423504
        Me.LabelEx28.Text = "Jueves"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(4, 91)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(61, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx27, Nothing)
        Me.LabelEx27.TabIndex = 423423504
        Me.LabelEx27.Text = "Miercoles"
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx24.Location = New System.Drawing.Point(18, 66)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(47, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx24, Nothing)
        Me.LabelEx24.TabIndex = 423423504
        Me.LabelEx24.Text = "Martes"
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(25, 42)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(40, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx26, Nothing)
        Me.LabelEx26.TabIndex = 423423504
        Me.LabelEx26.Text = "Lunes"
        '
        'txtNumSesiones
        '
        Me.txtNumSesiones.BackColor = System.Drawing.Color.White
        Me.txtNumSesiones.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSesiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumSesiones.CbBuscarEntidad = Nothing
        Me.txtNumSesiones.CbBuscarPosicion = 0
        Me.txtNumSesiones.CbDecimals = CType(2, Byte)
        Me.txtNumSesiones.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumSesiones.CbEsRequerido = False
        Me.txtNumSesiones.CbFormat = CLPTextBox.tbFormats.Numerico_sin_decimales_positivo
        Me.txtNumSesiones.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtNumSesiones.CbUserValues = Nothing
        Me.txtNumSesiones.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumSesiones.ForeColor = System.Drawing.Color.Black
        Me.txtNumSesiones.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumSesiones.Location = New System.Drawing.Point(67, 14)
        Me.txtNumSesiones.MaxLength = 50
        Me.txtNumSesiones.Name = "txtNumSesiones"
        Me.txtNumSesiones.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumSesiones, Nothing)
        Me.txtNumSesiones.TabIndex = 4
        Me.txtNumSesiones.Tag = "1"
        '
        'dtDomingo
        '
        Me.dtDomingo.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtDomingo.CustomFormat = "HH:mm"
        Me.dtDomingo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtDomingo.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtDomingo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDomingo.Location = New System.Drawing.Point(67, 184)
        Me.dtDomingo.Name = "dtDomingo"
        Me.dtDomingo.ShowCheckBox = True
        Me.dtDomingo.ShowUpDown = True
        Me.dtDomingo.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtDomingo, Nothing)
        Me.dtDomingo.TabIndex = 423423503
        Me.dtDomingo.Tag = "0"
        '
        'dtSabado
        '
        Me.dtSabado.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtSabado.CustomFormat = "HH:mm"
        Me.dtSabado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtSabado.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtSabado.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtSabado.Location = New System.Drawing.Point(67, 160)
        Me.dtSabado.Name = "dtSabado"
        Me.dtSabado.ShowCheckBox = True
        Me.dtSabado.ShowUpDown = True
        Me.dtSabado.Size = New System.Drawing.Size(71, 20)
        Me.ToolTipController1.SetSuperTip(Me.dtSabado, Nothing)
        Me.dtSabado.TabIndex = 423423503
        Me.dtSabado.Tag = "6"
        '
        'dtViernes
        '
        Me.dtViernes.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtViernes.CustomFormat = "HH:mm"
        Me.dtViernes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
