<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCitasOcupadas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCitasOcupadas))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnMover = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLiberarLibre = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLiberarOcupada = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx6 = New CLPLabel.LabelEx()
        Me.LabelEx3 = New CLPLabel.LabelEx()
        Me.dtHoraFin = New CLPDateTimePicker.DateTimePickerEx()
        Me.dtHoraIni = New CLPDateTimePicker.DateTimePickerEx()
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GCCitas = New DevExpress.XtraGrid.GridControl()
        Me.GVCitas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LV = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.GCCitasLibres = New DevExpress.XtraGrid.GridControl()
        Me.GVCitasLibres = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.btnMover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLiberarLibre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLiberarOcupada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCCitasLibres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVCitasLibres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMover)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnLiberarLibre)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnLiberarOcupada)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtHoraFin)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtHoraIni)
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(908, 599)
        Me.SplitContainer1.SplitterDistance = 105
        Me.SplitContainer1.TabIndex = 0
        '
        'btnMover
        '
        Me.btnMover.Location = New System.Drawing.Point(8, 76)
        Me.btnMover.Name = "btnMover"
        Me.btnMover.Size = New System.Drawing.Size(79, 24)
        Me.btnMover.TabIndex = 132
        Me.btnMover.Values.Text = "Mover cita"
        '
        'btnLiberarLibre
        '
        Me.btnLiberarLibre.Location = New System.Drawing.Point(222, 76)
        Me.btnLiberarLibre.Name = "btnLiberarLibre"
        Me.btnLiberarLibre.Size = New System.Drawing.Size(123, 24)
        Me.btnLiberarLibre.TabIndex = 132
        Me.btnLiberarLibre.Values.Text = "Liberar cita inferior"
        '
        'btnLiberarOcupada
        '
        Me.btnLiberarOcupada.Location = New System.Drawing.Point(98, 76)
        Me.btnLiberarOcupada.Name = "btnLiberarOcupada"
        Me.btnLiberarOcupada.Size = New System.Drawing.Size(114, 24)
        Me.btnLiberarOcupada.TabIndex = 132
        Me.btnLiberarOcupada.Values.Text = "Liberar cita superior"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(556, 62)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(51, 13)
        Me.LabelEx1.TabIndex = 131
        Me.LabelEx1.Text = "Hora fin"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx6.Location = New System.Drawing.Point(541, 36)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(66, 13)
        Me.LabelEx6.TabIndex = 131
        Me.LabelEx6.Text = "Hora inicio"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(6, 35)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(441, 39)
        Me.LabelEx3.TabIndex = 129
        Me.LabelEx3.Text = "La cita del tipo REVISIÓN tiene configurado que ocupa 3 intervalos de tiempo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se han e" & _
            "ncontrado las siguientes citas que coinciden en las horas:"
        '
        'dtHoraFin
        '
        Me.dtHoraFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtHoraFin.CustomFormat = "HH:mm"
        Me.dtHoraFin.Enabled = False
        Me.dtHoraFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoraFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoraFin.Location = New System.Drawing.Point(611, 58)
        Me.dtHoraFin.Name = "dtHoraFin"
        Me.dtHoraFin.ShowUpDown = True
        Me.dtHoraFin.Size = New System.Drawing.Size(56, 20)
        Me.dtHoraFin.TabIndex = 125
        Me.dtHoraFin.Tag = "3"
        '
        'dtHoraIni
        '
        Me.dtHoraIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtHoraIni.CustomFormat = "HH:mm"
        Me.dtHoraIni.Enabled = False
        Me.dtHoraIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtHoraIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtHoraIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHoraIni.Location = New System.Drawing.Point(611, 32)
        Me.dtHoraIni.Name = "dtHoraIni"
        Me.dtHoraIni.ShowUpDown = True
        Me.dtHoraIni.Size = New System.Drawing.Size(56, 20)
        Me.dtHoraIni.TabIndex = 125
        Me.dtHoraIni.Tag = "3"
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(908, 28)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 13
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(78, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 24)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 2)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 24)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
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
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GCCitasLibres)
        Me.SplitContainer2.Size = New System.Drawing.Size(908, 490)
        Me.SplitContainer2.SplitterDistance = 173
        Me.SplitContainer2.TabIndex = 33
        '
        'GCCitas
        '
        Me.GCCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitas.EmbeddedNavigator.ButtonStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GCCitas.EmbeddedNavigator.Name = ""
        Me.GCCitas.Location = New System.Drawing.Point(0, 0)
        Me.GCCitas.LookAndFeel.SkinName = "Coffee"
        Me.GCCitas.MainView = Me.GVCitas
        Me.GCCitas.Name = "GCCitas"
        Me.GCCitas.Size = New System.Drawing.Size(908, 173)
        Me.GCCitas.TabIndex = 32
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
        Me.GVCitas.BorderStyle = CType(6, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GVCitas.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitas.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVCitas.GridControl = Me.GCCitas
        Me.GVCitas.GroupFooterShowMode = CType(2, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GVCitas.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitas.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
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
        Me.GVCitas.OptionsView.ShowFilterPanelMode = CType(2, DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode)
        Me.GVCitas.OptionsView.ShowFooter = True
        Me.GVCitas.OptionsView.ShowGroupedColumns = True
        Me.GVCitas.OptionsView.ShowGroupPanel = False
        Me.GVCitas.PaintStyleName = "MixedXP"
        Me.GVCitas.RowHeight = 22
        Me.GVCitas.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitas.ViewCaption = "Personal"
        '
        'LV
        '
        Me.LV.GridControl = Me.GCCitas
        Me.LV.Name = "LV"
        Me.LV.TemplateCard = Nothing
        '
        'GCCitasLibres
        '
        Me.GCCitasLibres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCitasLibres.EmbeddedNavigator.ButtonStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GCCitasLibres.EmbeddedNavigator.Name = ""
        Me.GCCitasLibres.Location = New System.Drawing.Point(0, 0)
        Me.GCCitasLibres.LookAndFeel.SkinName = "Coffee"
        Me.GCCitasLibres.MainView = Me.GVCitasLibres
        Me.GCCitasLibres.Name = "GCCitasLibres"
        Me.GCCitasLibres.Size = New System.Drawing.Size(908, 313)
        Me.GCCitasLibres.TabIndex = 33
        Me.GCCitasLibres.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVCitasLibres, Me.LayoutView1})
        '
        'GVCitasLibres
        '
        Me.GVCitasLibres.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.Empty.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.EvenRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.EvenRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GVCitasLibres.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.FilterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasLibres.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GVCitasLibres.Appearance.FixedLine.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.FocusedRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitasLibres.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasLibres.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FocusedRow.Options.UseFont = True
        Me.GVCitasLibres.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasLibres.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GVCitasLibres.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasLibres.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasLibres.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.GroupButton.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.GroupButton.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.GroupFooter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasLibres.Appearance.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasLibres.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.GroupPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasLibres.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GVCitasLibres.Appearance.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GVCitasLibres.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GVCitasLibres.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.GroupRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.GroupRow.Options.UseFont = True
        Me.GVCitasLibres.Appearance.GroupRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GVCitasLibres.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.AliceBlue
        Me.GVCitasLibres.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GVCitasLibres.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.NavajoWhite
        Me.GVCitasLibres.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasLibres.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GVCitasLibres.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitasLibres.Appearance.HorzLine.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.OddRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.OddRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GVCitasLibres.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GVCitasLibres.Appearance.Preview.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.Preview.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.Row.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.Row.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.GVCitasLibres.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GVCitasLibres.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GVCitasLibres.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GVCitasLibres.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GVCitasLibres.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GVCitasLibres.Appearance.SelectedRow.Options.UseFont = True
        Me.GVCitasLibres.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GVCitasLibres.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GVCitasLibres.Appearance.VertLine.Options.UseBackColor = True
        Me.GVCitasLibres.BorderStyle = CType(6, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GVCitasLibres.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GVCitasLibres.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GVCitasLibres.GridControl = Me.GCCitasLibres
        Me.GVCitasLibres.GroupFooterShowMode = CType(2, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GVCitasLibres.GroupPanelText = "Arrastre aqui la columna que desee agrupar"
        Me.GVCitasLibres.HorzScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitasLibres.Name = "GVCitasLibres"
        Me.GVCitasLibres.OptionsBehavior.AllowIncrementalSearch = True
        Me.GVCitasLibres.OptionsCustomization.AllowRowSizing = True
        Me.GVCitasLibres.OptionsNavigation.EnterMoveNextColumn = True
        Me.GVCitasLibres.OptionsPrint.AutoWidth = False
        Me.GVCitasLibres.OptionsPrint.ExpandAllGroups = False
        Me.GVCitasLibres.OptionsPrint.PrintDetails = True
        Me.GVCitasLibres.OptionsPrint.PrintFilterInfo = True
        Me.GVCitasLibres.OptionsPrint.UsePrintStyles = True
        Me.GVCitasLibres.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVCitasLibres.OptionsSelection.MultiSelect = True
        Me.GVCitasLibres.OptionsView.ColumnAutoWidth = False
        Me.GVCitasLibres.OptionsView.GroupDrawMode = CType(1, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GVCitasLibres.OptionsView.ShowAutoFilterRow = True
        Me.GVCitasLibres.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVCitasLibres.OptionsView.ShowFilterPanelMode = CType(2, DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode)
        Me.GVCitasLibres.OptionsView.ShowFooter = True
        Me.GVCitasLibres.OptionsView.ShowGroupedColumns = True
        Me.GVCitasLibres.OptionsView.ShowGroupPanel = False
        Me.GVCitasLibres.PaintStyleName = "MixedXP"
        Me.GVCitasLibres.RowHeight = 22
        Me.GVCitasLibres.VertScrollVisibility = CType(1, DevExpress.XtraGrid.Views.Base.ScrollVisibility)
        Me.GVCitasLibres.ViewCaption = "Personal"
        '
        'LayoutView1
        '
        Me.LayoutView1.GridControl = Me.GCCitasLibres
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.TemplateCard = Nothing
        '
        'frmCitasOcupadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(908, 599)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmCitasOcupadas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Citas ocupadas"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.btnMover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLiberarLibre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLiberarOcupada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GCCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCCitasLibres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVCitasLibres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents dtHoraIni As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents dtHoraFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents btnLiberarOcupada As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnMover As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents GCCitasLibres As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitasLibres As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents btnLiberarLibre As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
