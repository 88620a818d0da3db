<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_HerramientaPrecios_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EA_HerramientaPrecios_T_General))
        Me.LabelEx64 = New CLPLabel.LabelEx
        Me.entidad_1 = New CLPTextBox.TextBoxEx
        Me.BtnBuscarEntidad = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.entidad_2 = New CLPTextBox.TextBoxEx
        Me.BtnBuscarEntidad2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblCopiar = New CLPLabel.LabelEx
        Me.lblPrecio = New CLPLabel.LabelEx
        Me.txtPrecio = New CLPTextBox.TextBoxEx
        Me.radioCopiar = New System.Windows.Forms.RadioButton
        Me.radioAbsoluto = New System.Windows.Forms.RadioButton
        Me.radioRelativo = New System.Windows.Forms.RadioButton
        Me.lblTipoPrecio = New CLPLabel.LabelEx
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarEntidad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbTabla
        '
        Me.TlbTabla.FormatStyle.BackColor = System.Drawing.Color.White
        Me.TlbTabla.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Blend
        Me.TlbTabla.FormatStyle.BackColorGradient = System.Drawing.Color.Bisque
        Me.TlbTabla.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.TlbTabla.FormatStyle.ForeColor = System.Drawing.Color.Transparent
        '
        'btnVerTodos
        '
        Me.btnVerTodos.FlatAppearance.BorderSize = 0
        Me.btnVerTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnVerTodos.Location = New System.Drawing.Point(728, 2)
        Me.btnVerTodos.Size = New System.Drawing.Size(96, 20)
        Me.btnVerTodos.TabIndex = 29
        '
        'btnVerSeleccionados
        '
        Me.btnVerSeleccionados.FlatAppearance.BorderSize = 0
        Me.btnVerSeleccionados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnVerSeleccionados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnVerSeleccionados.Location = New System.Drawing.Point(558, 2)
        Me.btnVerSeleccionados.Size = New System.Drawing.Size(164, 20)
        Me.btnVerSeleccionados.TabIndex = 28
        '
        'btnDesMarcarTodos
        '
        Me.btnDesMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnDesMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnDesMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnDesMarcarTodos.Location = New System.Drawing.Point(420, 2)
        Me.btnDesMarcarTodos.Size = New System.Drawing.Size(132, 20)
        Me.btnDesMarcarTodos.TabIndex = 27
        '
        'btnMarcarTodos
        '
        Me.btnMarcarTodos.FlatAppearance.BorderSize = 0
        Me.btnMarcarTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnMarcarTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnMarcarTodos.Location = New System.Drawing.Point(303, 1)
        Me.btnMarcarTodos.Size = New System.Drawing.Size(111, 22)
        '
        'btnEjecutarProceso
        '
        Me.btnEjecutarProceso.FlatAppearance.BorderSize = 0
        Me.btnEjecutarProceso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnEjecutarProceso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnEjecutarProceso.Location = New System.Drawing.Point(218, 1)
        Me.btnEjecutarProceso.Size = New System.Drawing.Size(79, 22)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnImprimir.Location = New System.Drawing.Point(11, 1)
        Me.btnImprimir.TabIndex = 20
        '
        'btnHerramientas
        '
        Me.btnHerramientas.FlatAppearance.BorderSize = 0
        Me.btnHerramientas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.btnHerramientas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.btnHerramientas.Location = New System.Drawing.Point(101, 1)
        Me.btnHerramientas.TabIndex = 21
        '
        'JTab
        '
        Me.JTab.Size = New System.Drawing.Size(933, 123)
        Me.JTab.TabsStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JTab.TabsStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.WindowsXPNativeMode
        Me.JTab.TabsStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.JTab.TabStripFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JTab.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.lblTipoPrecio)
        Me.UiTabPage1.Controls.Add(Me.radioRelativo)
        Me.UiTabPage1.Controls.Add(Me.radioAbsoluto)
        Me.UiTabPage1.Controls.Add(Me.radioCopiar)
        Me.UiTabPage1.Controls.Add(Me.lblPrecio)
        Me.UiTabPage1.Controls.Add(Me.txtPrecio)
        Me.UiTabPage1.Controls.Add(Me.entidad_2)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarEntidad2)
        Me.UiTabPage1.Controls.Add(Me.lblCopiar)
        Me.UiTabPage1.Controls.Add(Me.entidad_1)
        Me.UiTabPage1.Controls.Add(Me.BtnBuscarEntidad)
        Me.UiTabPage1.Controls.Add(Me.LabelEx64)
        Me.UiTabPage1.Size = New System.Drawing.Size(931, 101)
        Me.UiTabPage1.Text = "Conceptos y precios"
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx64, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnBuscarEntidad, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.entidad_1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.lblCopiar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnBuscarEntidad2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.entidad_2, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.txtPrecio, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.lblPrecio, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.radioCopiar, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.radioAbsoluto, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.radioRelativo, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.lblTipoPrecio, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(924, 20)
        Me.GroupBox1.Text = ""
        Me.GroupBox1.Visible = False
        '
        'LabelEx64
        '
        Me.LabelEx64.AutoSize = True
        Me.LabelEx64.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx64.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx64.Location = New System.Drawing.Point(186, 5)
        Me.LabelEx64.Name = "LabelEx64"
        Me.LabelEx64.Size = New System.Drawing.Size(110, 13)
        Me.LabelEx64.TabIndex = 1233190
        Me.LabelEx64.Text = "Entidad facturable"
        '
        'entidad_1
        '
        Me.entidad_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entidad_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entidad_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.entidad_1.CbBuscarEntidad = "entidad"
        Me.entidad_1.CbBuscarPosicion = 2
        Me.entidad_1.CbDecimals = CType(2, Byte)
        Me.entidad_1.CbDecSeparator = ","c
        Me.entidad_1.CbEsRequerido = False
        Me.entidad_1.CbFormat = CLPTextBox.tbFormats.TEXT
        Me.entidad_1.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.entidad_1.CbUserValues = Nothing
        Me.entidad_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.entidad_1.ForeColor = System.Drawing.Color.Red
        Me.entidad_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.entidad_1.Location = New System.Drawing.Point(189, 21)
        Me.entidad_1.Name = "entidad_1"
        Me.entidad_1.ReadOnly = True
        Me.entidad_1.Size = New System.Drawing.Size(283, 20)
        Me.entidad_1.TabIndex = 1233201
        Me.entidad_1.Tag = "20"
        '
        'BtnBuscarEntidad
        '
        Me.BtnBuscarEntidad.Location = New System.Drawing.Point(157, 18)
        Me.BtnBuscarEntidad.Name = "BtnBuscarEntidad"
        Me.BtnBuscarEntidad.Size = New System.Drawing.Size(28, 25)
        Me.BtnBuscarEntidad.StateCommon.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEntidad.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad.StateTracking.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad.TabIndex = 1233200
        Me.BtnBuscarEntidad.Tag = "entidad"
        Me.BtnBuscarEntidad.Values.Text = ""
        '
        'entidad_2
        '
        Me.entidad_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entidad_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.entidad_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.entidad_2.CbBuscarEntidad = "entidad"
        Me.entidad_2.CbBuscarPosicion = 2
        Me.entidad_2.CbDecimals = CType(2, Byte)
        Me.entidad_2.CbDecSeparator = ","c
        Me.entidad_2.CbEsRequerido = False
        Me.entidad_2.CbFormat = CLPTextBox.tbFormats.TEXT
        Me.entidad_2.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.entidad_2.CbUserValues = Nothing
        Me.entidad_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.entidad_2.ForeColor = System.Drawing.Color.Red
        Me.entidad_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.entidad_2.Location = New System.Drawing.Point(512, 21)
        Me.entidad_2.Name = "entidad_2"
        Me.entidad_2.ReadOnly = True
        Me.entidad_2.Size = New System.Drawing.Size(283, 20)
        Me.entidad_2.TabIndex = 1233203
        Me.entidad_2.Tag = "20"
        '
        'BtnBuscarEntidad2
        '
        Me.BtnBuscarEntidad2.Location = New System.Drawing.Point(478, 18)
        Me.BtnBuscarEntidad2.Name = "BtnBuscarEntidad2"
        Me.BtnBuscarEntidad2.Size = New System.Drawing.Size(28, 25)
        Me.BtnBuscarEntidad2.StateCommon.Back.Image = CType(resources.GetObject("BtnBuscarEntidad2.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad2.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad2.StateCommon.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad2.StateNormal.Back.Image = CType(resources.GetObject("BtnBuscarEntidad2.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad2.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad2.StateNormal.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad2.StatePressed.Back.Image = CType(resources.GetObject("BtnBuscarEntidad2.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad2.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad2.StatePressed.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad2.StateTracking.Back.Image = CType(resources.GetObject("BtnBuscarEntidad2.StateTracking.Back.Image"), System.Drawing.Image)
        Me.BtnBuscarEntidad2.StateTracking.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnBuscarEntidad2.StateTracking.Back.ImageStyle = CType(5, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnBuscarEntidad2.TabIndex = 1233202
        Me.BtnBuscarEntidad2.Tag = "entidad"
        Me.BtnBuscarEntidad2.Values.Text = ""
        '
        'lblCopiar
        '
        Me.lblCopiar.AutoSize = True
        Me.lblCopiar.BackColor = System.Drawing.Color.Transparent
        Me.lblCopiar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCopiar.Location = New System.Drawing.Point(509, 5)
        Me.lblCopiar.Name = "lblCopiar"
        Me.lblCopiar.Size = New System.Drawing.Size(111, 13)
        Me.lblCopiar.TabIndex = 1233208
        Me.lblCopiar.Text = "Entidad de destino"
        '
        'lblPrecio
        '
        Me.lblPrecio.AutoSize = True
        Me.lblPrecio.BackColor = System.Drawing.Color.Transparent
        Me.lblPrecio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPrecio.Location = New System.Drawing.Point(509, 5)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(57, 13)
        Me.lblPrecio.TabIndex = 1233212
        Me.lblPrecio.Text = "Cantidad"
        Me.lblPrecio.Visible = False
        '
        'txtPrecio
        '
        Me.txtPrecio.BackColor = System.Drawing.Color.White
        Me.txtPrecio.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.CbBuscarEntidad = "entidad"
        Me.txtPrecio.CbBuscarPosicion = 2
        Me.txtPrecio.CbDecimals = CType(2, Byte)
        Me.txtPrecio.CbDecSeparator = ","c
        Me.txtPrecio.CbEsRequerido = False
        Me.txtPrecio.CbFormat = CLPTextBox.tbFormats.NUMBER
        Me.txtPrecio.CbTipoTexto = CLPTextBox.TipTexto.Fecha
        Me.txtPrecio.CbUserValues = Nothing
        Me.txtPrecio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrecio.ForeColor = System.Drawing.Color.Black
        Me.txtPrecio.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtPrecio.Location = New System.Drawing.Point(512, 21)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(63, 20)
        Me.txtPrecio.TabIndex = 1233204
        Me.txtPrecio.Tag = "20"
        Me.txtPrecio.Text = "0"
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecio.Visible = False
        '
        'radioCopiar
        '
        Me.radioCopiar.AutoSize = True
        Me.radioCopiar.BackColor = System.Drawing.Color.Transparent
        Me.radioCopiar.Checked = True
        Me.radioCopiar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioCopiar.Location = New System.Drawing.Point(10, 3)
        Me.radioCopiar.Name = "radioCopiar"
        Me.radioCopiar.Size = New System.Drawing.Size(122, 17)
        Me.radioCopiar.TabIndex = 1233213
        Me.radioCopiar.TabStop = True
        Me.radioCopiar.Text = "Copiar conceptos"
        Me.radioCopiar.UseVisualStyleBackColor = False
        '
        'radioAbsoluto
        '
        Me.radioAbsoluto.AutoSize = True
        Me.radioAbsoluto.BackColor = System.Drawing.Color.Transparent
        Me.radioAbsoluto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioAbsoluto.Location = New System.Drawing.Point(10, 26)
        Me.radioAbsoluto.Name = "radioAbsoluto"
        Me.radioAbsoluto.Size = New System.Drawing.Size(127, 17)
        Me.radioAbsoluto.TabIndex = 1233214
        Me.radioAbsoluto.Text = "Sumar cantidades"
        Me.radioAbsoluto.UseVisualStyleBackColor = False
        '
        'radioRelativo
        '
        Me.radioRelativo.AutoSize = True
        Me.radioRelativo.BackColor = System.Drawing.Color.Transparent
        Me.radioRelativo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioRelativo.Location = New System.Drawing.Point(10, 49)
        Me.radioRelativo.Name = "radioRelativo"
        Me.radioRelativo.Size = New System.Drawing.Size(133, 17)
        Me.radioRelativo.TabIndex = 1233215
        Me.radioRelativo.Text = "Sumar porcentajes"
        Me.radioRelativo.UseVisualStyleBackColor = False
        '
        'lblTipoPrecio
        '
        Me.lblTipoPrecio.AutoSize = True
        Me.lblTipoPrecio.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoPrecio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTipoPrecio.Location = New System.Drawing.Point(581, 23)
        Me.lblTipoPrecio.Name = "lblTipoPrecio"
        Me.lblTipoPrecio.Size = New System.Drawing.Size(14, 13)
        Me.lblTipoPrecio.TabIndex = 1233216
        Me.lblTipoPrecio.Text = "€"
        Me.lblTipoPrecio.Visible = False
        '
        'EA_HerramientaPrecios_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitTabPage = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.TipoEspacio.TabPage
        Me.ClientSize = New System.Drawing.Size(933, 677)
        Me.Name = "EA_HerramientaPrecios_T_General"
        Me.Text = "EA_HerramientaPrecios_T_General"
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEntidad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelEx64 As CLPLabel.LabelEx
    Friend WithEvents entidad_1 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarEntidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblPrecio As CLPLabel.LabelEx
    Friend WithEvents txtPrecio As CLPTextBox.TextBoxEx
    Friend WithEvents entidad_2 As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarEntidad2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCopiar As CLPLabel.LabelEx
    Friend WithEvents radioAbsoluto As System.Windows.Forms.RadioButton
    Friend WithEvents radioCopiar As System.Windows.Forms.RadioButton
    Friend WithEvents radioRelativo As System.Windows.Forms.RadioButton
    Friend WithEvents lblTipoPrecio As CLPLabel.LabelEx
End Class
