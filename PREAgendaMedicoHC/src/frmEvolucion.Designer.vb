<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvolucion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvolucion))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx13 = New CLPLabel.LabelEx
        Me.LabelEx12 = New CLPLabel.LabelEx
        Me.dtEvoFecha = New CLPDateTimePicker.DateTimePickerEx
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.txtEvoEvolucion = New System.Windows.Forms.TextBox
        Me.txtEvoExploracion = New System.Windows.Forms.TextBox
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelEx12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtEvoFecha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1214, 620)
        Me.SplitContainer1.SplitterDistance = 65
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnAceptar)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(6, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(1214, 32)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 146
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.ButtonStyle = CType(2, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.TBtnCerrar.Location = New System.Drawing.Point(76, 3)
        Me.TBtnCerrar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.PaletteMode = CType(1, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnCerrar.Size = New System.Drawing.Size(56, 26)
        Me.TBtnCerrar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateCommon.Back.Image = CType(resources.GetObject("TBtnCerrar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StateNormal.Back.Image = CType(resources.GetObject("TBtnCerrar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnCerrar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnCerrar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnCerrar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnCerrar.StatePressed.Back.Image = CType(resources.GetObject("TBtnCerrar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnCerrar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnCerrar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnCerrar.StatePressed.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnCerrar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnCerrar.TabIndex = 6
        Me.TBtnCerrar.Values.Text = "Cerrar"
        '
        'TBtnAceptar
        '
        Me.TBtnAceptar.ButtonStyle = CType(2, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.TBtnAceptar.Location = New System.Drawing.Point(10, 3)
        Me.TBtnAceptar.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnAceptar.Name = "TBtnAceptar"
        Me.TBtnAceptar.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.TBtnAceptar.Size = New System.Drawing.Size(64, 26)
        Me.TBtnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateCommon.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnAceptar.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateCommon.Back.Image = CType(resources.GetObject("TBtnAceptar.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateCommon.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateCommon.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StateNormal.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnAceptar.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StateNormal.Back.Image = CType(resources.GetObject("TBtnAceptar.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextH = CType(2, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StateNormal.Content.ShortText.TextV = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.TBtnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnAceptar.StatePressed.Back.ColorStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.TBtnAceptar.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnAceptar.StatePressed.Back.Image = CType(resources.GetObject("TBtnAceptar.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnAceptar.StatePressed.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.TBtnAceptar.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnAceptar.TabIndex = 5
        Me.TBtnAceptar.Values.Text = "Aceptar"
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx13.Location = New System.Drawing.Point(202, 44)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(40, 13)
        Me.LabelEx13.TabIndex = 145
        Me.LabelEx13.Text = "Fecha"
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx12.Location = New System.Drawing.Point(12, 44)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(60, 13)
        Me.LabelEx12.TabIndex = 143
        Me.LabelEx12.Text = "Evolucion"
        '
        'dtEvoFecha
        '
        Me.dtEvoFecha.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtEvoFecha.CustomFormat = ""
        Me.dtEvoFecha.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtEvoFecha.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtEvoFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEvoFecha.Location = New System.Drawing.Point(248, 40)
        Me.dtEvoFecha.Name = "dtEvoFecha"
        Me.dtEvoFecha.Size = New System.Drawing.Size(93, 20)
        Me.dtEvoFecha.TabIndex = 142
        Me.dtEvoFecha.Tag = "4"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtEvoEvolucion)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtEvoExploracion)
        Me.SplitContainer2.Size = New System.Drawing.Size(1214, 551)
        Me.SplitContainer2.SplitterDistance = 554
        Me.SplitContainer2.TabIndex = 0
        '
        'txtEvoEvolucion
        '
        Me.txtEvoEvolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEvoEvolucion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvoEvolucion.Location = New System.Drawing.Point(0, 0)
        Me.txtEvoEvolucion.Multiline = True
        Me.txtEvoEvolucion.Name = "txtEvoEvolucion"
        Me.txtEvoEvolucion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvoEvolucion.Size = New System.Drawing.Size(554, 551)
        Me.txtEvoEvolucion.TabIndex = 145
        '
        'txtEvoExploracion
        '
        Me.txtEvoExploracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEvoExploracion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvoExploracion.Location = New System.Drawing.Point(0, 0)
        Me.txtEvoExploracion.Multiline = True
        Me.txtEvoExploracion.Name = "txtEvoExploracion"
        Me.txtEvoExploracion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvoExploracion.Size = New System.Drawing.Size(656, 551)
        Me.txtEvoExploracion.TabIndex = 140
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(565, 47)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(106, 13)
        Me.LabelEx1.TabIndex = 143
        Me.LabelEx1.Text = "Exploración Fisica"
        '
        'frmEvolucion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1214, 620)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmEvolucion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evolucion"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LabelEx13 As CLPLabel.LabelEx
    Friend WithEvents LabelEx12 As CLPLabel.LabelEx
    Friend WithEvents dtEvoFecha As CLPDateTimePicker.DateTimePickerEx
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtEvoEvolucion As System.Windows.Forms.TextBox
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents txtEvoExploracion As System.Windows.Forms.TextBox
End Class
