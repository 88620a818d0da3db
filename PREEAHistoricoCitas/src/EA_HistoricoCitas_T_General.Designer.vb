<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_HistoricoCitas_T_General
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EA_HistoricoCitas_T_General))
        Me.DTPFechaDesde = New CLPDateTimePicker.DateTimePickerEx
        Me.DTPFechaHasta = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.BtnBuscarPaciente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TxtPaciente_1 = New CLPTextBox.TextBoxEx
        Me.TxtPaciente_0 = New CLPTextBox.TextBoxEx
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnFiltrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnLimpiar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnInformeFremap = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.InformeFREMAPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCitasDia = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnFiltrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnLimpiar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInformeFremap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCitasDia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.UseAlpha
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
        Me.UiTabPage1.Controls.Add(Me.btnCitasDia)
        Me.UiTabPage1.Controls.Add(Me.btnInformeFremap)
        Me.UiTabPage1.Controls.Add(Me.BtnLimpiar)
        Me.UiTabPage1.Controls.Add(Me.BtnFiltrar)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarPaciente)
        Me.UiTabPage1.Controls.Add(Me.TxtPaciente_1)
        Me.UiTabPage1.Controls.Add(Me.LabelEx3)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.LabelEx1)
        Me.UiTabPage1.Controls.Add(Me.DTPFechaDesde)
        Me.UiTabPage1.Controls.Add(Me.DTPFechaHasta)
        Me.UiTabPage1.Controls.Add(Me.TxtPaciente_0)
        Me.UiTabPage1.Text = "Historico Citas - Busqueda"
        Me.UiTabPage1.Controls.SetChildIndex(Me.TxtPaciente_0, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.DTPFechaHasta, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.DTPFechaDesde, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx3, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.TxtPaciente_1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnBuscarPaciente, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnFiltrar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnLimpiar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnInformeFremap, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnCitasDia, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(709, 18)
        Me.GroupBox1.Visible = False
        '
        'DTPFechaDesde
        '
        Me.DTPFechaDesde.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.DTPFechaDesde.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DTPFechaDesde.ForeColorDisabled = System.Drawing.Color.Red
        Me.DTPFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPFechaDesde.Location = New System.Drawing.Point(115, 30)
        Me.DTPFechaDesde.Name = "DTPFechaDesde"
        Me.DTPFechaDesde.Size = New System.Drawing.Size(104, 20)
        Me.DTPFechaDesde.TabIndex = 1
        '
        'DTPFechaHasta
        '
        Me.DTPFechaHasta.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.DTPFechaHasta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DTPFechaHasta.ForeColorDisabled = System.Drawing.Color.Red
        Me.DTPFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPFechaHasta.Location = New System.Drawing.Point(115, 52)
        Me.DTPFechaHasta.Name = "DTPFechaHasta"
        Me.DTPFechaHasta.Size = New System.Drawing.Size(104, 20)
        Me.DTPFechaHasta.TabIndex = 2
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(21, 7)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx1.TabIndex = 108
        Me.LabelEx1.Text = "Paciente"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(21, 37)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(78, 13)
        Me.LabelEx2.TabIndex = 109
        Me.LabelEx2.Text = "Fecha Desde"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(21, 59)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(76, 13)
        Me.LabelEx3.TabIndex = 110
        Me.LabelEx3.Text = "Fecha Hasta"
        '
        'BtnBuscarPaciente
        '
        Me.BtnBuscarPaciente.Location = New System.Drawing.Point(83, 6)
        Me.BtnBuscarPaciente.Name = "BtnBuscarPaciente"
        Me.BtnBuscarPaciente.Size = New System.Drawing.Size(26, 21)
        Me.BtnBuscarPaciente.StateDisabled.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateDisabled.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.StretchFill
        Me.BtnBuscarPaciente.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Back.ImageAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Control
        Me.BtnBuscarPaciente.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.StretchFill
        Me.BtnBuscarPaciente.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BtnBuscarPaciente.StateNormal.Border.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Border.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateNormal.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateNormal.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.StretchFill
        Me.BtnBuscarPaciente.StatePressed.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StatePressed.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StatePressed.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.StretchFill
        Me.BtnBuscarPaciente.StateTracking.Content.LongText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.LongText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.StateTracking.Content.ShortText.Image = CType(resources.GetObject("BtnBuscarPaciente.StateTracking.Content.ShortText.Image"), System.Drawing.Image)
        Me.BtnBuscarPaciente.TabIndex = 0
        Me.BtnBuscarPaciente.Tag = "paciente"
        Me.ToolTip1.SetToolTip(Me.BtnBuscarPaciente, "Buscar Paciente")
        Me.BtnBuscarPaciente.Values.Text = ""
        '
        'TxtPaciente_1
        '
        Me.TxtPaciente_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtPaciente_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtPaciente_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPaciente_1.CbBuscarEntidad = "paciente"
        Me.TxtPaciente_1.CbBuscarPosicion = 1
        Me.TxtPaciente_1.CbDecimals = CType(2, Byte)
        Me.TxtPaciente_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxtPaciente_1.CbEsRequerido = False
        Me.TxtPaciente_1.CbFormat = CLPTextBox.tbFormats.Normal
        Me.TxtPaciente_1.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.TxtPaciente_1.CbUserValues = Nothing
        Me.TxtPaciente_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPaciente_1.ForeColor = System.Drawing.Color.Red
        Me.TxtPaciente_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxtPaciente_1.Location = New System.Drawing.Point(115, 7)
        Me.TxtPaciente_1.Name = "TxtPaciente_1"
        Me.TxtPaciente_1.ReadOnly = True
        Me.TxtPaciente_1.Size = New System.Drawing.Size(327, 20)
        Me.TxtPaciente_1.TabIndex = 10175
        Me.TxtPaciente_1.Tag = "1"
        '
        'TxtPaciente_0
        '
        Me.TxtPaciente_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtPaciente_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxtPaciente_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPaciente_0.CbBuscarEntidad = "paciente"
        Me.TxtPaciente_0.CbBuscarPosicion = 1
        Me.TxtPaciente_0.CbDecimals = CType(2, Byte)
        Me.TxtPaciente_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxtPaciente_0.CbEsRequerido = False
        Me.TxtPaciente_0.CbFormat = CLPTextBox.tbFormats.Normal
        Me.TxtPaciente_0.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.TxtPaciente_0.CbUserValues = Nothing
        Me.TxtPaciente_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPaciente_0.ForeColor = System.Drawing.Color.Red
        Me.TxtPaciente_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxtPaciente_0.Location = New System.Drawing.Point(115, 7)
        Me.TxtPaciente_0.Name = "TxtPaciente_0"
        Me.TxtPaciente_0.ReadOnly = True
        Me.TxtPaciente_0.Size = New System.Drawing.Size(27, 20)
        Me.TxtPaciente_0.TabIndex = 10177
        Me.TxtPaciente_0.Tag = "1"
        '
        'BtnFiltrar
        '
        Me.BtnFiltrar.Location = New System.Drawing.Point(448, 52)
        Me.BtnFiltrar.Name = "BtnFiltrar"
        Me.BtnFiltrar.Size = New System.Drawing.Size(107, 28)
        Me.BtnFiltrar.TabIndex = 10178
        Me.BtnFiltrar.Values.Text = "Buscar"
        '
        'BtnLimpiar
        '
        Me.BtnLimpiar.Location = New System.Drawing.Point(448, 7)
        Me.BtnLimpiar.Name = "BtnLimpiar"
        Me.BtnLimpiar.Size = New System.Drawing.Size(107, 29)
        Me.BtnLimpiar.TabIndex = 10179
        Me.BtnLimpiar.Values.Text = "Sin Paciente"
        '
        'btnInformeFremap
        '
        Me.btnInformeFremap.Location = New System.Drawing.Point(561, 7)
        Me.btnInformeFremap.Name = "btnInformeFremap"
        Me.btnInformeFremap.Size = New System.Drawing.Size(107, 29)
        Me.btnInformeFremap.TabIndex = 10179
        Me.btnInformeFremap.Values.Text = "Informe FREMAP"
        '
        'InformeFREMAPToolStripMenuItem
        '
        Me.InformeFREMAPToolStripMenuItem.Name = "InformeFREMAPToolStripMenuItem"
        Me.InformeFREMAPToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.InformeFREMAPToolStripMenuItem.Text = "Informe FREMAP"
        '
        'btnCitasDia
        '
        Me.btnCitasDia.Location = New System.Drawing.Point(561, 51)
        Me.btnCitasDia.Name = "btnCitasDia"
        Me.btnCitasDia.Size = New System.Drawing.Size(107, 29)
        Me.btnCitasDia.TabIndex = 10179
        Me.btnCitasDia.Values.Text = "Citas DIA"
        '
        'EA_HistoricoCitas_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 677)
        Me.Name = "EA_HistoricoCitas_T_General"
        Me.Text = "EA_HistoricoCitas_T_General"
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnFiltrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnLimpiar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInformeFremap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCitasDia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents DTPFechaDesde As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents DTPFechaHasta As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents TxtPaciente_0 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarPaciente As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TxtPaciente_1 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnFiltrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BtnLimpiar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnInformeFremap As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents InformeFREMAPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCitasDia As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
