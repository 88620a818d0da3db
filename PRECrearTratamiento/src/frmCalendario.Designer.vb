<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendario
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendario))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblSesiones2 = New CLPLabel.LabelEx()
        Me.LabelEx1 = New CLPLabel.LabelEx()
        Me.LabelEx2 = New CLPLabel.LabelEx()
        Me.gbTipoCita = New System.Windows.Forms.GroupBox()
        Me.btnRecepcionada = New DevExpress.XtraEditors.CheckButton()
        Me.btnSesion = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnCS = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnConsulta = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnBorrarTodo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFinTrat = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnInicioTrar = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSesionesRestantes = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbTipoCita.SuspendLayout()
        CType(Me.btnSesion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBorrarTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFinTrat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInicioTrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSesionesRestantes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnRecepcionada)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSesiones2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbTipoCita)
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSesionesRestantes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DateNavigator1)
        Me.SplitContainer1.Size = New System.Drawing.Size(650, 578)
        Me.SplitContainer1.SplitterDistance = 146
        Me.SplitContainer1.TabIndex = 0
        '
        'lblSesiones2
        '
        Me.lblSesiones2.AutoSize = True
        Me.lblSesiones2.BackColor = System.Drawing.Color.Transparent
        Me.lblSesiones2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSesiones2.Location = New System.Drawing.Point(164, 36)
        Me.lblSesiones2.Name = "lblSesiones2"
        Me.lblSesiones2.Size = New System.Drawing.Size(15, 14)
        Me.lblSesiones2.TabIndex = 423423542
        Me.lblSesiones2.Text = "0"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx1.Location = New System.Drawing.Point(17, 132)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(422, 14)
        Me.LabelEx1.TabIndex = 423423540
        Me.LabelEx1.Text = "Los días marcados en color morado cuando hay 2 citas para ese dia."
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx2.Location = New System.Drawing.Point(17, 115)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(396, 14)
        Me.LabelEx2.TabIndex = 423423540
        Me.LabelEx2.Text = "Los números de los días en color verde son citas recepcionadas."
        '
        'gbTipoCita
        '
        Me.gbTipoCita.Controls.Add(Me.btnSesion)
        Me.gbTipoCita.Controls.Add(Me.btnCS)
        Me.gbTipoCita.Controls.Add(Me.btnConsulta)
        Me.gbTipoCita.Controls.Add(Me.btnBorrarTodo)
        Me.gbTipoCita.Controls.Add(Me.btnFinTrat)
        Me.gbTipoCita.Controls.Add(Me.btnInicioTrar)
        Me.gbTipoCita.Location = New System.Drawing.Point(11, 58)
        Me.gbTipoCita.Name = "gbTipoCita"
        Me.gbTipoCita.Size = New System.Drawing.Size(640, 54)
        Me.gbTipoCita.TabIndex = 423423539
        Me.gbTipoCita.TabStop = False
        Me.gbTipoCita.Text = "Tipos de cita"
        '
        'btnRecepcionada
        '
        Me.btnRecepcionada.Location = New System.Drawing.Point(540, 36)
        Me.btnRecepcionada.LookAndFeel.SkinName = "iMaginary"
        Me.btnRecepcionada.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRecepcionada.Name = "btnRecepcionada"
        Me.btnRecepcionada.Size = New System.Drawing.Size(108, 27)
        Me.btnRecepcionada.TabIndex = 423423540
        Me.btnRecepcionada.Text = "RECEPCIONADA"
        Me.btnRecepcionada.ToolTip = "Para marcar días como recepcionados, pulsar este botón y a continuacion seleccio" & _
            "nar los días correspondientes."
        '
        'btnSesion
        '
        Me.btnSesion.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnSesion.Location = New System.Drawing.Point(30, 22)
        Me.btnSesion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSesion.Name = "btnSesion"
        Me.btnSesion.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnSesion.Size = New System.Drawing.Size(53, 25)
        Me.btnSesion.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSesion.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnSesion.StateNormal.Back.Color1 = System.Drawing.Color.LightSteelBlue
        Me.btnSesion.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSesion.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnSesion.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnSesion.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnSesion.TabIndex = 423423538
        Me.btnSesion.Tag = "SESION"
        Me.btnSesion.Values.Text = "SESION"
        '
        'btnCS
        '
        Me.btnCS.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnCS.Location = New System.Drawing.Point(164, 22)
        Me.btnCS.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCS.Name = "btnCS"
        Me.btnCS.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnCS.Size = New System.Drawing.Size(56, 25)
        Me.btnCS.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCS.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnCS.StateNormal.Back.Color1 = System.Drawing.Color.Aqua
        Me.btnCS.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnCS.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnCS.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnCS.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnCS.TabIndex = 202
        Me.btnCS.Tag = "REVISION"
        Me.btnCS.Values.Text = "Revisión"
        Me.btnCS.Visible = False
        '
        'btnConsulta
        '
        Me.btnConsulta.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnConsulta.Location = New System.Drawing.Point(88, 22)
        Me.btnConsulta.Margin = New System.Windows.Forms.Padding(1)
        Me.btnConsulta.Name = "btnConsulta"
        Me.btnConsulta.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnConsulta.Size = New System.Drawing.Size(70, 25)
        Me.btnConsulta.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnConsulta.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnConsulta.StateNormal.Back.Color1 = System.Drawing.Color.PaleGreen
        Me.btnConsulta.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnConsulta.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnConsulta.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnConsulta.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnConsulta.TabIndex = 423423538
        Me.btnConsulta.Tag = "CONSULTA"
        Me.btnConsulta.Values.Text = "CONSULTA"
        '
        'btnBorrarTodo
        '
        Me.btnBorrarTodo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnBorrarTodo.Location = New System.Drawing.Point(363, 22)
        Me.btnBorrarTodo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBorrarTodo.Name = "btnBorrarTodo"
        Me.btnBorrarTodo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnBorrarTodo.Size = New System.Drawing.Size(97, 25)
        Me.btnBorrarTodo.StateCommon.Back.Color1 = System.Drawing.Color.Red
        Me.btnBorrarTodo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnBorrarTodo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnBorrarTodo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnBorrarTodo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnBorrarTodo.TabIndex = 202
        Me.btnBorrarTodo.Values.Text = "BORRAR TODO"
        '
        'btnFinTrat
        '
        Me.btnFinTrat.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnFinTrat.Location = New System.Drawing.Point(298, 22)
        Me.btnFinTrat.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFinTrat.Name = "btnFinTrat"
        Me.btnFinTrat.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnFinTrat.Size = New System.Drawing.Size(59, 25)
        Me.btnFinTrat.StateNormal.Back.Color1 = System.Drawing.Color.DarkGray
        Me.btnFinTrat.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnFinTrat.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnFinTrat.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnFinTrat.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnFinTrat.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnFinTrat.TabIndex = 202
        Me.btnFinTrat.Tag = "FIN"
        Me.btnFinTrat.Values.Text = "Fin Trat."
        '
        'btnInicioTrar
        '
        Me.btnInicioTrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.btnInicioTrar.Location = New System.Drawing.Point(226, 22)
        Me.btnInicioTrar.Margin = New System.Windows.Forms.Padding(1)
        Me.btnInicioTrar.Name = "btnInicioTrar"
        Me.btnInicioTrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.btnInicioTrar.Size = New System.Drawing.Size(68, 25)
        Me.btnInicioTrar.StateCheckedPressed.Back.Color1 = System.Drawing.Color.Yellow
        Me.btnInicioTrar.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btnInicioTrar.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnInicioTrar.StateNormal.Back.Color1 = System.Drawing.Color.DarkOrange
        Me.btnInicioTrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnInicioTrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Square
        Me.btnInicioTrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnInicioTrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.btnInicioTrar.TabIndex = 202
        Me.btnInicioTrar.Tag = "INICIO"
        Me.btnInicioTrar.Values.Text = "Inicio Trat."
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(648, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateCommon.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidVertical
        Me.KryptonPanelToolBarFicha.StateCommon.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidVertical
        Me.KryptonPanelToolBarFicha.TabIndex = 16
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnCerrar.Location = New System.Drawing.Point(112, 2)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnCerrar.Size = New System.Drawing.Size(109, 21)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 201
        Me.TBtnCerrar.Values.Text = "Salir sin guardar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnAceptar.Location = New System.Drawing.Point(9, 2)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnAceptar.Size = New System.Drawing.Size(97, 21)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 200
        Me.TBtnAceptar.Values.Text = "Guardar y salir"
        '
        'btnSesionesRestantes
        '
        Me.btnSesionesRestantes.Location = New System.Drawing.Point(20, 29)
        Me.btnSesionesRestantes.Name = "btnSesionesRestantes"
        Me.btnSesionesRestantes.Size = New System.Drawing.Size(139, 27)
        Me.btnSesionesRestantes.TabIndex = 423423541
        Me.btnSesionesRestantes.Values.Text = "Nº de sesiones restantes"
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.LookAndFeel.SkinName = "Blue"
        Me.DateNavigator1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DateNavigator1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.DateNavigator1.Multiselect = False
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(648, 426)
        Me.DateNavigator1.TabIndex = 423423548
        Me.DateNavigator1.View = DevExpress.XtraEditors.Controls.DateEditCalendarViewType.MonthInfo
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnFinTrat)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnInicioTrar)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnCS)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnConsulta)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnSesion)
        '
        'frmCalendario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(650, 578)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.Name = "frmCalendario"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calendario"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbTipoCita.ResumeLayout(False)
        CType(Me.btnSesion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBorrarTodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFinTrat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInicioTrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSesionesRestantes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnBorrarTodo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnFinTrat As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Protected WithEvents btnInicioTrar As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Protected WithEvents btnCS As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents KryptonCheckSet1 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Protected WithEvents btnConsulta As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Protected WithEvents btnSesion As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents gbTipoCita As System.Windows.Forms.GroupBox
    Friend WithEvents btnRecepcionada As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents btnSesionesRestantes As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblSesiones2 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
End Class
