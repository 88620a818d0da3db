<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_RecepcionCitas_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

    'Descartar invalidaciones de Formulario reemplazando el método Dispose para limpiar la lista de componentes.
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
        Me.rbEntidad = New System.Windows.Forms.RadioButton
        Me.rbEntidadPac = New System.Windows.Forms.RadioButton
        Me.rbPaciente = New System.Windows.Forms.RadioButton
        Me.ToolTip = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LabelEx9 = New CLPLabel.LabelEx
        Me.dtFecInicio = New CLPDateTimePicker.DateTimePickerEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.dtFecFin = New CLPDateTimePicker.DateTimePickerEx
        Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAñadirConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnEliminarConcepto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnLimpiarBusquedas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAñadirConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEliminarConcepto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLimpiarBusquedas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Opaque
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        Me.TlbTabla.Size = New System.Drawing.Size(946, 24)
        Me.ToolTip.SetSuperTip(Me.TlbTabla, Nothing)
        '
        'btnVerTodos
        '
        Me.btnVerTodos.FlatAppearance.BorderSize = 0
        Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnVerTodos, Nothing)
        '
        'btnVerSeleccionados
        '
        Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
        Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnVerSeleccionados, Nothing)
        '
        'btnDesMarcarTodos
        '
        Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnDesMarcarTodos, Nothing)
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnMarcarTodos, Nothing)
        '
        'btnEjecutarProceso
        '
        Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
        Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnEjecutarProceso, Nothing)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnImprimir, Nothing)
        '
        'btnHerramientas
        '
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ToolTip.SetSuperTip(Me.btnHerramientas, Nothing)
        '
        'JTab
        '
        Me.JTab.Size = New System.Drawing.Size(946, 135)
        Me.ToolTip.SetSuperTip(Me.JTab, Nothing)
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
        Me.UiTabPage1.Controls.Add(Me.btnEliminarConcepto)
        Me.UiTabPage1.Controls.Add(Me.btnAñadirConcepto)
        Me.UiTabPage1.Controls.Add(Me.btnLimpiarBusquedas)
        Me.UiTabPage1.Controls.Add(Me.btnBuscar)
        Me.UiTabPage1.Controls.Add(Me.LabelEx2)
        Me.UiTabPage1.Controls.Add(Me.dtFecFin)
        Me.UiTabPage1.Controls.Add(Me.LabelEx9)
        Me.UiTabPage1.Controls.Add(Me.dtFecInicio)
        Me.UiTabPage1.Key = "devolucion"
        Me.UiTabPage1.Size = New System.Drawing.Size(944, 113)
        Me.ToolTip.SetSuperTip(Me.UiTabPage1, Nothing)
        Me.UiTabPage1.Text = "Recepción de citas"
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFecInicio, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx9, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.dtFecFin, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnLimpiarBusquedas, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnAñadirConcepto, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.btnEliminarConcepto, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbEntidad)
        Me.GroupBox1.Controls.Add(Me.rbEntidadPac)
        Me.GroupBox1.Controls.Add(Me.rbPaciente)
        Me.GroupBox1.Location = New System.Drawing.Point(700, 30)
        Me.GroupBox1.Size = New System.Drawing.Size(209, 80)
        Me.ToolTip.SetSuperTip(Me.GroupBox1, Nothing)
        Me.GroupBox1.Text = "Generar facturas por :"
        Me.GroupBox1.Visible = False
        Me.GroupBox1.Controls.SetChildIndex(Me.rbPaciente, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbEntidadPac, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbEntidad, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbDefecto, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbCliente, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.rbFinanciero, 0)
        '
        'rbCliente
        '
        Me.rbCliente.Location = New System.Drawing.Point(790, 112)
        Me.ToolTip.SetSuperTip(Me.rbCliente, Nothing)
        Me.rbCliente.Visible = False
        '
        'rbFinanciero
        '
        Me.rbFinanciero.Location = New System.Drawing.Point(791, 112)
        Me.ToolTip.SetSuperTip(Me.rbFinanciero, Nothing)
        Me.rbFinanciero.Visible = False
        '
        'rbDefecto
        '
        Me.rbDefecto.Checked = False
        Me.rbDefecto.Location = New System.Drawing.Point(791, 112)
        Me.ToolTip.SetSuperTip(Me.rbDefecto, Nothing)
        Me.rbDefecto.TabStop = False
        Me.rbDefecto.Visible = False
        '
        'rbEntidad
        '
        Me.rbEntidad.AutoSize = True
        Me.rbEntidad.Checked = True
        Me.rbEntidad.Location = New System.Drawing.Point(26, 18)
        Me.rbEntidad.Name = "rbEntidad"
        Me.rbEntidad.Size = New System.Drawing.Size(67, 17)
        Me.ToolTip.SetSuperTip(Me.rbEntidad, Nothing)
        Me.rbEntidad.TabIndex = 3
        Me.rbEntidad.TabStop = True
        Me.rbEntidad.Text = "Entidad"
        Me.rbEntidad.UseVisualStyleBackColor = True
        '
        'rbEntidadPac
        '
        Me.rbEntidadPac.AutoSize = True
        Me.rbEntidadPac.Location = New System.Drawing.Point(26, 38)
        Me.rbEntidadPac.Name = "rbEntidadPac"
        Me.rbEntidadPac.Size = New System.Drawing.Size(129, 17)
        Me.ToolTip.SetSuperTip(Me.rbEntidadPac, Nothing)
        Me.rbEntidadPac.TabIndex = 3
        Me.rbEntidadPac.TabStop = True
        Me.rbEntidadPac.Text = "Entidad y paciente"
        Me.rbEntidadPac.UseVisualStyleBackColor = True
        '
        'rbPaciente
        '
        Me.rbPaciente.AutoSize = True
        Me.rbPaciente.Location = New System.Drawing.Point(26, 58)
        Me.rbPaciente.Name = "rbPaciente"
        Me.rbPaciente.Size = New System.Drawing.Size(74, 17)
        Me.ToolTip.SetSuperTip(Me.rbPaciente, Nothing)
        Me.rbPaciente.TabIndex = 3
        Me.rbPaciente.TabStop = True
        Me.rbPaciente.Text = "Paciente"
        Me.rbPaciente.UseVisualStyleBackColor = True
        '
        'ToolTip
        '
        Me.ToolTip.Rounded = True
        Me.ToolTip.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'LabelEx9
        '
        Me.LabelEx9.AutoSize = True
        Me.LabelEx9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx9.Location = New System.Drawing.Point(12, 10)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.Size = New System.Drawing.Size(38, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx9, Nothing)
        Me.LabelEx9.TabIndex = 10239
        Me.LabelEx9.Text = "Inicio"
        '
        'dtFecInicio
        '
        Me.dtFecInicio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecInicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecInicio.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecInicio.Location = New System.Drawing.Point(10, 25)
        Me.dtFecInicio.Name = "dtFecInicio"
        Me.dtFecInicio.Size = New System.Drawing.Size(93, 20)
        Me.ToolTip.SetSuperTip(Me.dtFecInicio, Nothing)
        Me.dtFecInicio.TabIndex = 10238
        Me.dtFecInicio.Tag = "3"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(116, 10)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(23, 13)
        Me.ToolTip.SetSuperTip(Me.LabelEx2, Nothing)
        Me.LabelEx2.TabIndex = 10241
        Me.LabelEx2.Text = "Fin"
        '
        'dtFecFin
        '
        Me.dtFecFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFecFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecFin.Location = New System.Drawing.Point(118, 25)
        Me.dtFecFin.Name = "dtFecFin"
        Me.dtFecFin.Size = New System.Drawing.Size(93, 20)
        Me.ToolTip.SetSuperTip(Me.dtFecFin, Nothing)
        Me.dtFecFin.TabIndex = 10240
        Me.dtFecFin.Tag = "3"
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(223, 23)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(78, 25)
        Me.ToolTip.SetSuperTip(Me.btnBuscar, Nothing)
        Me.btnBuscar.TabIndex = 10252
        Me.btnBuscar.Values.Text = "Buscar citas"
        '
        'btnAñadirConcepto
        '
        Me.btnAñadirConcepto.Location = New System.Drawing.Point(11, 62)
        Me.btnAñadirConcepto.Name = "btnAñadirConcepto"
        Me.btnAñadirConcepto.Size = New System.Drawing.Size(97, 25)
        Me.ToolTip.SetSuperTip(Me.btnAñadirConcepto, Nothing)
        Me.btnAñadirConcepto.TabIndex = 10252
        Me.ToolTip.SetTitle(Me.btnAñadirConcepto, "Añadir concepto")
        Me.ToolTip.SetToolTip(Me.btnAñadirConcepto, "Seleccione la cita a la que desea añadir un concepto nuevo")
        Me.ToolTip.SetToolTipIconType(Me.btnAñadirConcepto, DevExpress.Utils.ToolTipIconType.Hand)
        Me.btnAñadirConcepto.Values.Text = "Añadir concepto"
        '
        'btnEliminarConcepto
        '
        Me.btnEliminarConcepto.Location = New System.Drawing.Point(114, 62)
        Me.btnEliminarConcepto.Name = "btnEliminarConcepto"
        Me.btnEliminarConcepto.Size = New System.Drawing.Size(110, 25)
        Me.ToolTip.SetSuperTip(Me.btnEliminarConcepto, Nothing)
        Me.btnEliminarConcepto.TabIndex = 10252
        Me.ToolTip.SetTitle(Me.btnEliminarConcepto, "Eliminar concepto")
        Me.ToolTip.SetToolTip(Me.btnEliminarConcepto, "Elimina el concepto seleccionado")
        Me.ToolTip.SetToolTipIconType(Me.btnEliminarConcepto, DevExpress.Utils.ToolTipIconType.Hand)
        Me.btnEliminarConcepto.Values.Text = "Eliminar concepto"
        '
        'btnLimpiarBusquedas
        '
        Me.btnLimpiarBusquedas.Location = New System.Drawing.Point(310, 23)
        Me.btnLimpiarBusquedas.Name = "btnLimpiarBusquedas"
        Me.btnLimpiarBusquedas.Size = New System.Drawing.Size(164, 25)
        Me.ToolTip.SetSuperTip(Me.btnLimpiarBusquedas, Nothing)
        Me.btnLimpiarBusquedas.TabIndex = 10252
        Me.btnLimpiarBusquedas.Values.Text = "Limpiar criterios de busqueda"
        '
        'EA_RecepcionCitas_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 804)
        Me.Name = "EA_RecepcionCitas_T_General"
        Me.ToolTip.SetSuperTip(Me, Nothing)
        Me.Text = "EA_RecepcionCitas_T_General"
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAñadirConcepto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEliminarConcepto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLimpiarBusquedas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbEntidad As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntidadPac As System.Windows.Forms.RadioButton
    Friend WithEvents rbPaciente As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip As DevExpress.Utils.ToolTipController
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents dtFecFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents dtFecInicio As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEliminarConcepto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAñadirConcepto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLimpiarBusquedas As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
