Imports System
Imports System.ComponentModel
Imports NEGGeneral
Imports NEGFichas
Imports NEGFichas.clsFichas
Imports NEGGeneralAdvGrid
Imports CLPDateTimePicker
Imports CLPCheckBox
Imports CLPComboBox
Imports CLPLabel
Imports CLPTextBox
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports NEGPaciente
Imports PREHerramientaDiseñoAdvGrid
Imports PREHerramientaVerColumnasAdvGrid
Imports PREHerramientaBuscarAG
Imports PREHerramientaBuscar
Imports System.Runtime.InteropServices
Imports PREFormTablaTipo


Partial Public Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEpiClinico))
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
        Me.TBtnAceptar.TabIndex = 5
        Me.TBtnAceptar.Values.Text = "Aceptar"

        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 32)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1514, 855)
        Me.SplitContainer1.SplitterDistance = 283
        Me.SplitContainer1.TabIndex = 14
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.chkEpiReumen)
        Me.SplitContainer3.Panel2.Controls.Add(Me.chkEpiCronico)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txtEpiEpisodio)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx4)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dtEpiFecIni)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dtEpiFecFin)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx7)
        Me.SplitContainer3.Size = New System.Drawing.Size(1514, 283)
        Me.SplitContainer3.SplitterDistance = 347
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblEntidad)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblEdad)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblPaciente)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnImprimirInforme)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnAntecedentes)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnHistoriaDigital)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btnAlergias)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.btnEliminarEvolucion)
        Me.SplitContainer4.Size = New System.Drawing.Size(347, 283)
        Me.SplitContainer4.SplitterDistance = 239
        Me.SplitContainer4.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 28)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Compañia : "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 28)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Edad : "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntidad
        '
        Me.lblEntidad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntidad.Location = New System.Drawing.Point(87, 57)
        Me.lblEntidad.Name = "lblEntidad"
        Me.lblEntidad.Size = New System.Drawing.Size(224, 28)
        Me.lblEntidad.TabIndex = 142
        Me.lblEntidad.Text = "Compañia"
        Me.lblEntidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEdad
        '
        Me.lblEdad.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdad.Location = New System.Drawing.Point(52, 28)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(133, 28)
        Me.lblEdad.TabIndex = 140
        Me.lblEdad.Text = "Edad"
        Me.lblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaciente
        '
        Me.lblPaciente.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaciente.Location = New System.Drawing.Point(3, 5)
        Me.lblPaciente.Name = "lblPaciente"
        Me.lblPaciente.Size = New System.Drawing.Size(361, 21)
        Me.lblPaciente.TabIndex = 141
        Me.lblPaciente.Text = "Paciente"
        Me.lblPaciente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImprimirInforme
        '
        Me.btnImprimirInforme.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirInforme.Image = CType(resources.GetObject("btnImprimirInforme.Image"), System.Drawing.Image)
        Me.btnImprimirInforme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirInforme.Location = New System.Drawing.Point(76, 192)
        Me.btnImprimirInforme.Name = "btnImprimirInforme"
        Me.btnImprimirInforme.Size = New System.Drawing.Size(173, 44)
        Me.btnImprimirInforme.TabIndex = 139
        Me.btnImprimirInforme.Text = "Imprimir Historia Clinica"
        Me.btnImprimirInforme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirInforme.UseVisualStyleBackColor = True
        '
        'btnAntecedentes
        '
        Me.btnAntecedentes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAntecedentes.Image = CType(resources.GetObject("btnAntecedentes.Image"), System.Drawing.Image)
        Me.btnAntecedentes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAntecedentes.Location = New System.Drawing.Point(7, 88)
        Me.btnAntecedentes.Name = "btnAntecedentes"
        Me.btnAntecedentes.Size = New System.Drawing.Size(120, 44)
        Me.btnAntecedentes.TabIndex = 139
        Me.btnAntecedentes.Text = "Antecedentes"
        Me.btnAntecedentes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAntecedentes.UseVisualStyleBackColor = True
        '
        'btnHistoriaDigital
        '
        Me.btnHistoriaDigital.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistoriaDigital.Image = CType(resources.GetObject("btnHistoriaDigital.Image"), System.Drawing.Image)
        Me.btnHistoriaDigital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistoriaDigital.Location = New System.Drawing.Point(68, 142)
        Me.btnHistoriaDigital.Name = "btnHistoriaDigital"
        Me.btnHistoriaDigital.Size = New System.Drawing.Size(196, 44)
        Me.btnHistoriaDigital.TabIndex = 139
        Me.btnHistoriaDigital.Text = "No existe Hist. Digital Ant."
        Me.btnHistoriaDigital.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHistoriaDigital.UseVisualStyleBackColor = True
        '
        'btnAlergias
        '
        Me.btnAlergias.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlergias.Image = CType(resources.GetObject("btnAlergias.Image"), System.Drawing.Image)
        Me.btnAlergias.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAlergias.Location = New System.Drawing.Point(192, 88)
        Me.btnAlergias.Name = "btnAlergias"
        Me.btnAlergias.Size = New System.Drawing.Size(101, 44)
        Me.btnAlergias.TabIndex = 139
        Me.btnAlergias.Text = "Alergias"
        Me.btnAlergias.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAlergias.UseVisualStyleBackColor = True
        '
        'btnEliminarEvolucion
        '
        Me.btnEliminarEvolucion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEvolucion.Image = CType(resources.GetObject("btnEliminarEvolucion.Image"), System.Drawing.Image)
        Me.btnEliminarEvolucion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarEvolucion.Location = New System.Drawing.Point(0, 3)
        Me.btnEliminarEvolucion.Name = "btnEliminarEvolucion"
        Me.btnEliminarEvolucion.Size = New System.Drawing.Size(94, 35)
        Me.btnEliminarEvolucion.TabIndex = 139
        Me.btnEliminarEvolucion.Text = "Eliminar"
        Me.btnEliminarEvolucion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarEvolucion.UseVisualStyleBackColor = True
        '
        'chkEpiReumen
        '
        Me.chkEpiReumen.BackColor = System.Drawing.Color.Transparent
        Me.chkEpiReumen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkEpiReumen.ForeColor = System.Drawing.Color.Black
        Me.chkEpiReumen.Location = New System.Drawing.Point(654, 6)
        Me.chkEpiReumen.Name = "chkEpiReumen"
        Me.chkEpiReumen.Size = New System.Drawing.Size(134, 23)
        Me.chkEpiReumen.TabIndex = 5
        Me.chkEpiReumen.Tag = "12"
        Me.chkEpiReumen.Text = "Enviar a Resumen"
        Me.chkEpiReumen.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkEpiCronico
        '
        Me.chkEpiCronico.BackColor = System.Drawing.Color.Transparent
        Me.chkEpiCronico.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkEpiCronico.ForeColor = System.Drawing.Color.Black
        Me.chkEpiCronico.Location = New System.Drawing.Point(583, 6)
        Me.chkEpiCronico.Name = "chkEpiCronico"
        Me.chkEpiCronico.Size = New System.Drawing.Size(113, 23)
        Me.chkEpiCronico.TabIndex = 4
        Me.chkEpiCronico.Tag = "12"
        Me.chkEpiCronico.Text = "Cronico"
        Me.chkEpiCronico.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txtEpiEpisodio
        '
        Me.txtEpiEpisodio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtEpiEpisodio.Location = New System.Drawing.Point(0, 31)
        Me.txtEpiEpisodio.Multiline = True
        Me.txtEpiEpisodio.Name = "txtEpiEpisodio"
        Me.txtEpiEpisodio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEpiEpisodio.Size = New System.Drawing.Size(1163, 252)
        Me.txtEpiEpisodio.TabIndex = 1
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(3, 17)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(91, 13)
        Me.LabelEx4.TabIndex = 141
        Me.LabelEx4.Text = "Episodio clinico"
        '
        'dtEpiFecIni
        '
        Me.dtEpiFecIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtEpiFecIni.CustomFormat = ""
        Me.dtEpiFecIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtEpiFecIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtEpiFecIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEpiFecIni.Location = New System.Drawing.Point(255, 6)
        Me.dtEpiFecIni.Name = "dtEpiFecIni"
        Me.dtEpiFecIni.Size = New System.Drawing.Size(93, 20)
        Me.dtEpiFecIni.TabIndex = 2
        Me.dtEpiFecIni.Tag = "4"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(175, 10)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx2.TabIndex = 143
        Me.LabelEx2.Text = "Fecha Inicio"
        '
        'dtEpiFecFin
        '
        Me.dtEpiFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtEpiFecFin.CustomFormat = ""
        Me.dtEpiFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtEpiFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtEpiFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEpiFecFin.Location = New System.Drawing.Point(435, 6)
        Me.dtEpiFecFin.Name = "dtEpiFecFin"
        Me.dtEpiFecFin.Size = New System.Drawing.Size(93, 20)
        Me.dtEpiFecFin.TabIndex = 3
        Me.dtEpiFecFin.Tag = "4"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx7.Location = New System.Drawing.Point(370, 10)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx7.TabIndex = 142
        Me.LabelEx7.Text = "Fecha Fin"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GCHistorico)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelarFicha)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnAceptarFicha)
        Me.SplitContainer2.Panel2.Controls.Add(Me.JTab)
        Me.SplitContainer2.Size = New System.Drawing.Size(1514, 568)
        Me.SplitContainer2.SplitterDistance = 379
        Me.SplitContainer2.TabIndex = 0
        '
        'GCHistorico
        '
        Me.GCHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCHistorico.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GCHistorico.EmbeddedNavigator.Name = ""
        Me.GCHistorico.Location = New System.Drawing.Point(0, 0)
        Me.GCHistorico.LookAndFeel.SkinName = "Coffee"
        Me.GCHistorico.MainView = Me.GVHistorico
        Me.GCHistorico.Name = "GCHistorico"
        Me.GCHistorico.Size = New System.Drawing.Size(379, 568)
        Me.GCHistorico.TabIndex = 140
        Me.GCHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVHistorico, Me.LayoutView3})
        '
        'GVHistorico
        '
        Me.GVHistorico.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVHistorico.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVHistorico.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVHistorico.Appearance.Empty.Options.UseBackColor = True
        Me.GVHistorico.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVHistorico.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVHistorico.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVHistorico.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVHistorico.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVHistorico.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVHistorico.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVHistorico.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVHistorico.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVHistorico.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FocusedRow.Options.UseFont = True
        Me.GVHistorico.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVHistorico.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVHistorico.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVHistorico.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVHistorico.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVHistorico.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVHistorico.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVHistorico.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVHistorico.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVHistorico.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVHistorico.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVHistorico.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVHistorico.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVHistorico.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVHistorico.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVHistorico.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVHistorico.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVHistorico.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVHistorico.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.GroupRow.Options.UseFont = True
        Me.GVHistorico.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVHistorico.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVHistorico.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVHistorico.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVHistorico.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVHistorico.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVHistorico.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVHistorico.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVHistorico.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVHistorico.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVHistorico.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVHistorico.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.OddRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.OddRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVHistorico.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVHistorico.Appearance.Preview.Options.UseBackColor = True
        Me.GVHistorico.Appearance.Preview.Options.UseForeColor = True
        Me.GVHistorico.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVHistorico.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.Row.Options.UseBackColor = True
        Me.GVHistorico.Appearance.Row.Options.UseForeColor = True
        Me.GVHistorico.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVHistorico.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVHistorico.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVHistorico.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVHistorico.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVHistorico.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVHistorico.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVHistorico.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVHistorico.Appearance.SelectedRow.Options.UseFont = True
        Me.GVHistorico.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVHistorico.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVHistorico.Appearance.VertLine.Options.UseBackColor = True
        Me.GVHistorico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GVHistorico.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GVHistorico.GridControl = Me.GCHistorico
        Me.GVHistorico.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GVHistorico.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVHistorico.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVHistorico.Name = "GVHistorico"
        Me.GVHistorico.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVHistorico.OptionsBehavior.Editable = False
        Me.GVHistorico.OptionsCustomization.AllowRowSizing = True
        Me.GVHistorico.OptionsCustomization.AllowSort = False
        Me.GVHistorico.OptionsDetail.EnableMasterViewMode = False
        Me.GVHistorico.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVHistorico.OptionsPrint.AutoWidth = False
        Me.GVHistorico.OptionsPrint.ExpandAllGroups = False
        Me.GVHistorico.OptionsPrint.PrintDetails = True
        Me.GVHistorico.OptionsPrint.PrintFilterInfo = True
        Me.GVHistorico.OptionsPrint.UsePrintStyles = True
        Me.GVHistorico.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVHistorico.OptionsSelection.MultiSelect = True
        Me.GVHistorico.OptionsView.ColumnAutoWidth = False
        Me.GVHistorico.OptionsView.EnableAppearanceEvenRow = True
        Me.GVHistorico.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Standard
        Me.GVHistorico.OptionsView.RowAutoHeight = True
        Me.GVHistorico.OptionsView.ShowAutoFilterRow = True
        Me.GVHistorico.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVHistorico.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GVHistorico.OptionsView.ShowFooter = True
        Me.GVHistorico.OptionsView.ShowGroupedColumns = True
        Me.GVHistorico.OptionsView.ShowGroupPanel = False
        Me.GVHistorico.PaintStyleName = "MixedXP"
        Me.GVHistorico.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVHistorico.ViewCaption = "Personal"
        '
        'LayoutView3
        '
        Me.LayoutView3.GridControl = Me.GCHistorico
        Me.LayoutView3.Name = "LayoutView3"
        Me.LayoutView3.TemplateCard = Nothing
        '
        'btnCancelarFicha
        '
        Me.btnCancelarFicha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelarFicha.AutoSize = True
        Me.btnCancelarFicha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelarFicha.Location = New System.Drawing.Point(873, 635)
        Me.btnCancelarFicha.Name = "btnCancelarFicha"
        Me.btnCancelarFicha.Size = New System.Drawing.Size(70, 21)
        Me.btnCancelarFicha.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnCancelarFicha.StateNormal.Border.Rounding = 4
        Me.btnCancelarFicha.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarFicha.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarFicha.TabIndex = 154
        Me.btnCancelarFicha.Values.Text = "Cancelar"
        Me.btnCancelarFicha.Visible = False
        '
        'btnAceptarFicha
        '
        Me.btnAceptarFicha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptarFicha.AutoSize = True
        Me.btnAceptarFicha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAceptarFicha.Location = New System.Drawing.Point(804, 635)
        Me.btnAceptarFicha.Name = "btnAceptarFicha"
        Me.btnAceptarFicha.Size = New System.Drawing.Size(69, 21)
        Me.btnAceptarFicha.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptarFicha.StateNormal.Border.Rounding = 4
        Me.btnAceptarFicha.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptarFicha.TabIndex = 153
        Me.btnAceptarFicha.Values.Text = "Aceptar"
        Me.btnAceptarFicha.Visible = False
        '
        'JTab
        '
        Me.JTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.Controls.Add(Me.btnAceptar)
        Me.JTab.Controls.Add(Me.btnNuevaRela)
        Me.JTab.Controls.Add(Me.HCEpiEvolucion)
        Me.JTab.Controls.Add(Me.UiTabPage1)
        Me.JTab.Controls.Add(Me.HCEpiDiagnostico)
        Me.JTab.Controls.Add(Me.UiTabPage3)
        Me.JTab.Controls.Add(Me.UiTabPage4)
        Me.JTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JTab.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JTab.Location = New System.Drawing.Point(0, 0)
        Me.JTab.Name = "JTab"
        Me.JTab.PanelFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.PanelFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.Size = New System.Drawing.Size(1131, 568)
        Me.JTab.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.SelectedTabWithHeader
        Me.JTab.TabIndex = 6
        Me.JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.HCEpiEvolucion, Me.UiTabPage1, Me.HCEpiDiagnostico, Me.UiTabPage3, Me.UiTabPage4})
        Me.JTab.TabsStateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabsStateStyles.DisabledFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabsStateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabsStateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.BackwardDiagonal
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabsStateStyles.SelectedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.JTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VS2005
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.AutoSize = True
        Me.btnAceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAceptar.Location = New System.Drawing.Point(4088, 1948)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(69, 21)
        Me.btnAceptar.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnAceptar.StateNormal.Border.Rounding = 4
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Values.Text = "Aceptar"
        Me.btnAceptar.Visible = False
        '
        'btnNuevaRela
        '
        Me.btnNuevaRela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuevaRela.AutoSize = True
        Me.btnNuevaRela.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNuevaRela.Location = New System.Drawing.Point(32362, 32390)
        Me.btnNuevaRela.Name = "btnNuevaRela"
        Me.btnNuevaRela.Size = New System.Drawing.Size(82, 21)
        Me.btnNuevaRela.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnNuevaRela.StateNormal.Border.Rounding = 4
        Me.btnNuevaRela.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaRela.TabIndex = 3
        Me.btnNuevaRela.Values.Text = "Nuevo reg."
        Me.btnNuevaRela.Visible = False
        '
        'HCEpiEvolucion
        '
        Me.HCEpiEvolucion.Controls.Add(Me.SplitContainer5)
        Me.HCEpiEvolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HCEpiEvolucion.Key = "HCEpiEvolucion"
        Me.HCEpiEvolucion.Location = New System.Drawing.Point(1, 27)
        Me.HCEpiEvolucion.Name = "HCEpiEvolucion"
        Me.HCEpiEvolucion.Size = New System.Drawing.Size(1129, 540)
        Me.HCEpiEvolucion.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.HCEpiEvolucion.TabIndex = 1
        Me.HCEpiEvolucion.Tag = "HCEpiEvolucion"
        Me.HCEpiEvolucion.Text = "Evolucion"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.IsSplitterFixed = True
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.dtEvoFecha)
        Me.SplitContainer5.Panel1.Controls.Add(Me.LabelEx12)
        Me.SplitContainer5.Panel1.Controls.Add(Me.LabelEx13)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1129, 540)
        Me.SplitContainer5.SplitterDistance = 27
        Me.SplitContainer5.TabIndex = 137
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(598, 11)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(106, 13)
        Me.LabelEx1.TabIndex = 136
        Me.LabelEx1.Text = "Exploracion Fisica"
        '
        'dtEvoFecha
        '
        Me.dtEvoFecha.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtEvoFecha.CustomFormat = ""
        Me.dtEvoFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtEvoFecha.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtEvoFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEvoFecha.Location = New System.Drawing.Point(327, 7)
        Me.dtEvoFecha.Name = "dtEvoFecha"
        Me.dtEvoFecha.Size = New System.Drawing.Size(93, 20)
        Me.dtEvoFecha.TabIndex = 8
        Me.dtEvoFecha.Tag = "4"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(3, 11)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(134, 13)
        Me.LabelEx12.TabIndex = 136
        Me.LabelEx12.Text = "Anamnesis / Evolución"
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(281, 11)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(40, 13)
        Me.LabelEx13.TabIndex = 135
        Me.LabelEx13.Text = "Fecha"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.txtEvoEvolucion)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.txtEvoExploracion)
        Me.SplitContainer6.Size = New System.Drawing.Size(1129, 509)
        Me.SplitContainer6.SplitterDistance = 588
        Me.SplitContainer6.TabIndex = 0
        '
        'txtEvoEvolucion
        '
        Me.txtEvoEvolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEvoEvolucion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvoEvolucion.Location = New System.Drawing.Point(0, 0)
        Me.txtEvoEvolucion.Multiline = True
        Me.txtEvoEvolucion.Name = "txtEvoEvolucion"
        Me.txtEvoEvolucion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvoEvolucion.Size = New System.Drawing.Size(588, 509)
        Me.txtEvoEvolucion.TabIndex = 6
        '
        'txtEvoExploracion
        '
        Me.txtEvoExploracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEvoExploracion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvoExploracion.Location = New System.Drawing.Point(0, 0)
        Me.txtEvoExploracion.Multiline = True
        Me.txtEvoExploracion.Name = "txtEvoExploracion"
        Me.txtEvoExploracion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvoExploracion.Size = New System.Drawing.Size(537, 509)
        Me.txtEvoExploracion.TabIndex = 7
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.UiTabPage2)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarMedicamento)
        Me.UiTabPage1.Controls.Add(Me.txthistratamientofarmacologico_7)
        Me.UiTabPage1.Controls.Add(Me.txthistratamientofarmacologico_6)
        Me.UiTabPage1.Controls.Add(Me.txthistratamientofarmacologico_8)
        Me.UiTabPage1.Controls.Add(Me.LabelEx207)
        Me.UiTabPage1.Controls.Add(Me.LabelEx168)
        Me.UiTabPage1.Controls.Add(Me.LabelEx212)
        Me.UiTabPage1.Controls.Add(Me.txthistratamientofarmacologico_5)
        Me.UiTabPage1.Key = "HCEpiTratamiento"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(1129, 540)
        Me.UiTabPage1.TabIndex = 6
        Me.UiTabPage1.Text = "Tratamiento Farmacologico"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.btnImpReceta)
        Me.UiTabPage2.Controls.Add(Me.chkVistaPrevia)
        Me.UiTabPage2.Controls.Add(Me.chkImprimirTodas)
        Me.UiTabPage2.Controls.Add(Me.chkImprimirAlGuardar)
        Me.UiTabPage2.Controls.Add(Me.LabelEx43)
        Me.UiTabPage2.Controls.Add(Me.txtTraOrdenDispensacion)
        Me.UiTabPage2.Controls.Add(Me.btnGuardarySeguir)
        Me.UiTabPage2.Controls.Add(Me.btnImprimirReceta)
        Me.UiTabPage2.Controls.Add(Me.dtTraFecDispensacion)
        Me.UiTabPage2.Controls.Add(Me.LabelEx22)
        Me.UiTabPage2.Controls.Add(Me.LabelEx21)
        Me.UiTabPage2.Controls.Add(Me.LabelEx19)
        Me.UiTabPage2.Controls.Add(Me.LabelEx20)
        Me.UiTabPage2.Controls.Add(Me.LabelEx18)
        Me.UiTabPage2.Controls.Add(Me.txtTraUnidades)
        Me.UiTabPage2.Controls.Add(Me.LabelEx17)
        Me.UiTabPage2.Controls.Add(Me.txtTraDuracion)
        Me.UiTabPage2.Controls.Add(Me.txtTraPauta)
        Me.UiTabPage2.Controls.Add(Me.txtTraNumEnvases)
        Me.UiTabPage2.Controls.Add(Me.txtTraPosologia)
    End Sub

End Class
