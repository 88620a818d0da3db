<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_EliminarFacturas_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EA_EliminarFacturas_T_General))
Me.dtFecIni = New CLPDateTimePicker.DateTimePickerEx()
Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx()
Me.lblInicio = New CLPLabel.LabelEx()
Me.lblFin = New CLPLabel.LabelEx()
Me.BtnBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton()
Me.txtPaciente = New CLPTextBox.TextBoxEx()
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.btnBuscarEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton()
Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
Me.chkPaciente = New System.Windows.Forms.CheckBox()
Me.chkEntidad = New System.Windows.Forms.CheckBox()
Me.txtEntidad = New CLPTextBox.TextBoxEx()
Me.chkFecha = New System.Windows.Forms.CheckBox()
Me.GroupBox2 = New System.Windows.Forms.GroupBox()
CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
Me.TlbTabla.SuspendLayout()
CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
Me.JTab.SuspendLayout()
Me.UiTabPage1.SuspendLayout()
Me.GroupBox1.SuspendLayout()
CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
Me.GroupBox2.SuspendLayout()
Me.SuspendLayout()
'
'TlbTabla
'
Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Global
Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
'
'btnVerTodos
'
Me.btnVerTodos.FlatAppearance.BorderSize = 0
Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnVerSeleccionados
'
Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnDesMarcarTodos
'
Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnMarcarTodos
'
Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnEjecutarProceso
'
Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnImprimir
'
Me.btnImprimir.FlatAppearance.BorderSize = 0
Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'btnHerramientas
'
Me.btnHerramientas.FlatAppearance.BorderSize = 0
Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
'
'JTab
'
Me.JTab.Size = New System.Drawing.Size(933, 223)
Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
'
'UiTabPage1
'
Me.UiTabPage1.Controls.Add(Me.GroupBox2)
Me.UiTabPage1.Controls.Add(Me.btnBuscar)
Me.UiTabPage1.Size = New System.Drawing.Size(931, 201)
Me.UiTabPage1.Text = "Buscar facturas / asistencias"
Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
Me.UiTabPage1.Controls.SetChildIndex(Me.btnBuscar, 0)
Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox2, 0)
'
'GroupBox1
'
Me.GroupBox1.Location = New System.Drawing.Point(853, 26)
Me.GroupBox1.Size = New System.Drawing.Size(78, 62)
Me.GroupBox1.Visible = False
'
'dtFecIni
'
Me.dtFecIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.dtFecIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.dtFecIni.ForeColorDisabled = System.Drawing.Color.Red
Me.dtFecIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.dtFecIni.Location = New System.Drawing.Point(122, 94)
Me.dtFecIni.Name = "dtFecIni"
Me.dtFecIni.Size = New System.Drawing.Size(96, 20)
Me.dtFecIni.TabIndex = 1
Me.dtFecIni.Visible = False
'
'dtFecFin
'
Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.dtFecFin.Location = New System.Drawing.Point(254, 94)
Me.dtFecFin.Name = "dtFecFin"
Me.dtFecFin.Size = New System.Drawing.Size(96, 20)
Me.dtFecFin.TabIndex = 2
Me.dtFecFin.Visible = False
'
'lblInicio
'
Me.lblInicio.AutoSize = True
Me.lblInicio.BackColor = System.Drawing.Color.Transparent
Me.lblInicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.lblInicio.Location = New System.Drawing.Point(85, 98)
Me.lblInicio.Name = "lblInicio"
Me.lblInicio.Size = New System.Drawing.Size(38, 13)
Me.lblInicio.TabIndex = 109
Me.lblInicio.Text = "Inicio"
Me.lblInicio.Visible = False
'
'lblFin
'
Me.lblFin.AutoSize = True
Me.lblFin.BackColor = System.Drawing.Color.Transparent
Me.lblFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.lblFin.Location = New System.Drawing.Point(228, 98)
Me.lblFin.Name = "lblFin"
Me.lblFin.Size = New System.Drawing.Size(23, 13)
Me.lblFin.TabIndex = 110
Me.lblFin.Text = "Fin"
Me.lblFin.Visible = False
'
'BtnBuscarPaciente
'
Me.BtnBuscarPaciente.Location = New System.Drawing.Point(90, 59)
Me.BtnBuscarPaciente.Name = "BtnBuscarPaciente"
Me.BtnBuscarPaciente.Size = New System.Drawing.Size(26, 21)
Me.BtnBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.BtnBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
Me.BtnBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.BtnBuscarPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
Me.BtnBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.BtnBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.BtnBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
Me.BtnBuscarPaciente.TabIndex = 0
Me.BtnBuscarPaciente.Tag = "paciente"
Me.ToolTip1.SetToolTip(Me.BtnBuscarPaciente, "Buscar paciente")
Me.BtnBuscarPaciente.Values.Text = ""
Me.BtnBuscarPaciente.Visible = False
'
'txtPaciente
'
Me.txtPaciente.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.txtPaciente.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.txtPaciente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtPaciente.CbBuscarEntidad = "paciente"
Me.txtPaciente.CbBuscarPosicion = 1
Me.txtPaciente.CbDecimals = CType(2, Byte)
Me.txtPaciente.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
Me.txtPaciente.CbEsRequerido = False
Me.txtPaciente.CbFormat = CLPTextBox.tbFormats.Ninguno
Me.txtPaciente.CbTipoTexto = CLPTextBox.TipTexto.Entero
Me.txtPaciente.CbUserValues = Nothing
Me.txtPaciente.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.txtPaciente.ForeColor = System.Drawing.Color.Red
Me.txtPaciente.ForeColorDisabled = System.Drawing.Color.Red
Me.txtPaciente.Location = New System.Drawing.Point(122, 60)
Me.txtPaciente.Name = "txtPaciente"
Me.txtPaciente.ReadOnly = True
Me.txtPaciente.Size = New System.Drawing.Size(327, 20)
Me.txtPaciente.TabIndex = 10175
Me.txtPaciente.Tag = "1"
Me.txtPaciente.Visible = False
'
'btnBuscarEntidad
'
Me.btnBuscarEntidad.Location = New System.Drawing.Point(90, 22)
Me.btnBuscarEntidad.Name = "btnBuscarEntidad"
Me.btnBuscarEntidad.Size = New System.Drawing.Size(26, 21)
Me.btnBuscarEntidad.StateDisabled.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateDisabled.Back.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.btnBuscarEntidad.StateNormal.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Back.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
Me.btnBuscarEntidad.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.btnBuscarEntidad.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
Me.btnBuscarEntidad.StateNormal.Border.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Border.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateNormal.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.LongText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateNormal.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StatePressed.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Back.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.btnBuscarEntidad.StatePressed.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.LongText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StatePressed.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateTracking.Back.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Back.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
Me.btnBuscarEntidad.StateTracking.Content.LongText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.LongText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.StateTracking.Content.ShortText.Image = CType(resources.GetObject("btnBuscarEntidad.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
Me.btnBuscarEntidad.TabIndex = 0
Me.btnBuscarEntidad.Tag = "paciente"
Me.ToolTip1.SetToolTip(Me.btnBuscarEntidad, "Buscar entidad")
Me.btnBuscarEntidad.Values.Text = ""
'
'btnBuscar
'
Me.btnBuscar.Location = New System.Drawing.Point(483, 114)
Me.btnBuscar.Name = "btnBuscar"
Me.btnBuscar.Size = New System.Drawing.Size(85, 25)
Me.btnBuscar.TabIndex = 10178
Me.btnBuscar.Values.Text = "Buscar"
'
'chkPaciente
'
Me.chkPaciente.AutoSize = True
Me.chkPaciente.BackColor = System.Drawing.Color.Transparent
Me.chkPaciente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkPaciente.Location = New System.Drawing.Point(10, 61)
Me.chkPaciente.Name = "chkPaciente"
Me.chkPaciente.Size = New System.Drawing.Size(75, 17)
Me.chkPaciente.TabIndex = 10179
Me.chkPaciente.Text = "Paciente"
Me.chkPaciente.UseVisualStyleBackColor = False
'
'chkEntidad
'
Me.chkEntidad.AutoSize = True
Me.chkEntidad.BackColor = System.Drawing.Color.Transparent
Me.chkEntidad.Checked = True
Me.chkEntidad.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkEntidad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkEntidad.Location = New System.Drawing.Point(10, 26)
Me.chkEntidad.Name = "chkEntidad"
Me.chkEntidad.Size = New System.Drawing.Size(68, 17)
Me.chkEntidad.TabIndex = 10179
Me.chkEntidad.Text = "Entidad"
Me.chkEntidad.UseVisualStyleBackColor = False
'
'txtEntidad
'
Me.txtEntidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.txtEntidad.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
Me.txtEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.txtEntidad.CbBuscarEntidad = "paciente"
Me.txtEntidad.CbBuscarPosicion = 1
Me.txtEntidad.CbDecimals = CType(2, Byte)
Me.txtEntidad.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
Me.txtEntidad.CbEsRequerido = False
Me.txtEntidad.CbFormat = CLPTextBox.tbFormats.Ninguno
Me.txtEntidad.CbTipoTexto = CLPTextBox.TipTexto.Entero
Me.txtEntidad.CbUserValues = Nothing
Me.txtEntidad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
Me.txtEntidad.ForeColor = System.Drawing.Color.Red
Me.txtEntidad.ForeColorDisabled = System.Drawing.Color.Red
Me.txtEntidad.Location = New System.Drawing.Point(122, 23)
Me.txtEntidad.Name = "txtEntidad"
Me.txtEntidad.ReadOnly = True
Me.txtEntidad.Size = New System.Drawing.Size(327, 20)
Me.txtEntidad.TabIndex = 10175
Me.txtEntidad.Tag = "1"
'
'chkFecha
'
Me.chkFecha.AutoSize = True
Me.chkFecha.BackColor = System.Drawing.Color.Transparent
Me.chkFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkFecha.Location = New System.Drawing.Point(10, 97)
Me.chkFecha.Name = "chkFecha"
Me.chkFecha.Size = New System.Drawing.Size(59, 17)
Me.chkFecha.TabIndex = 10179
Me.chkFecha.Text = "Fecha"
Me.chkFecha.UseVisualStyleBackColor = False
'
'GroupBox2
'
Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
Me.GroupBox2.Controls.Add(Me.txtPaciente)
Me.GroupBox2.Controls.Add(Me.chkFecha)
Me.GroupBox2.Controls.Add(Me.dtFecFin)
Me.GroupBox2.Controls.Add(Me.chkEntidad)
Me.GroupBox2.Controls.Add(Me.BtnBuscarPaciente)
Me.GroupBox2.Controls.Add(Me.dtFecIni)
Me.GroupBox2.Controls.Add(Me.chkPaciente)
Me.GroupBox2.Controls.Add(Me.lblInicio)
Me.GroupBox2.Controls.Add(Me.lblFin)
Me.GroupBox2.Controls.Add(Me.btnBuscarEntidad)
Me.GroupBox2.Controls.Add(Me.txtEntidad)
Me.GroupBox2.Location = New System.Drawing.Point(10, 12)
Me.GroupBox2.Name = "GroupBox2"
Me.GroupBox2.Size = New System.Drawing.Size(458, 127)
Me.GroupBox2.TabIndex = 10180
Me.GroupBox2.TabStop = False
Me.GroupBox2.Text = "Criterios de búsqueda:"
'
'EA_EliminarFacturas_T_General
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.CbAjustarSplitTabPage = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.TipoEspacio.media
Me.ClientSize = New System.Drawing.Size(933, 677)
Me.Name = "EA_EliminarFacturas_T_General"
Me.Text = "EA_HistoricoCitas_T_General"
CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
Me.TlbTabla.ResumeLayout(False)
CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
Me.JTab.ResumeLayout(False)
Me.UiTabPage1.ResumeLayout(False)
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
Me.GroupBox2.ResumeLayout(False)
Me.GroupBox2.PerformLayout()
Me.ResumeLayout(False)

End Sub
    Friend WithEvents lblFin As CLPLabel.LabelEx
    Friend WithEvents lblInicio As CLPLabel.LabelEx
    Friend WithEvents dtFecIni As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFecFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents BtnBuscarPaciente As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtPaciente As CLPTextBox.TextBoxEx
    Friend WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkEntidad As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaciente As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarEntidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFecha As System.Windows.Forms.CheckBox
End Class
