<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EA_ExportarContabilidad_T_General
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
        Me.GrVisualConta = New System.Windows.Forms.GroupBox()
        Me.BtnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BtnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtVisualContaEmpresa = New CLPTextBox.TextBoxEx()
        Me.LabelEx56 = New CLPLabel.LabelEx()
        Me.BtnCan = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BtnAcep = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelEx10 = New CLPLabel.LabelEx()
        Me.TxTnomempresa = New CLPTextBox.TextBoxEx()
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbTabla.SuspendLayout()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrVisualConta.SuspendLayout()
        CType(Me.BtnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnCan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAcep, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.JTab.Size = New System.Drawing.Size(933, 123)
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
        Me.UiTabPage1.Controls.Add(Me.BtnCan)
        Me.UiTabPage1.Controls.Add(Me.BtnAcep)
        Me.UiTabPage1.Controls.Add(Me.LabelEx10)
        Me.UiTabPage1.Controls.Add(Me.TxTnomempresa)
        Me.UiTabPage1.Size = New System.Drawing.Size(931, 101)
        Me.UiTabPage1.Text = "Visual Conta"
        Me.UiTabPage1.Controls.SetChildIndex(Me.TxTnomempresa, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.LabelEx10, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnAcep, 0)
        Me.UiTabPage1.Controls.SetChildIndex(Me.BtnCan, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox1.Size = New System.Drawing.Size(10, 10)
        Me.GroupBox1.Visible = False
        '
        'GrVisualConta
        '
        Me.GrVisualConta.Controls.Add(Me.BtnCancelar)
        Me.GrVisualConta.Controls.Add(Me.BtnAceptar)
        Me.GrVisualConta.Controls.Add(Me.txtVisualContaEmpresa)
        Me.GrVisualConta.Controls.Add(Me.LabelEx56)
        Me.GrVisualConta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrVisualConta.Location = New System.Drawing.Point(221, 29)
        Me.GrVisualConta.Name = "GrVisualConta"
        Me.GrVisualConta.Size = New System.Drawing.Size(200, 108)
        Me.GrVisualConta.TabIndex = 39
        Me.GrVisualConta.TabStop = False
        Me.GrVisualConta.Text = "Exportar Visual Conta"
        Me.GrVisualConta.Visible = False
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(114, 75)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(80, 22)
        Me.BtnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.TabIndex = 1212132
        Me.BtnCancelar.Values.Text = "Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(6, 75)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(80, 22)
        Me.BtnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.TabIndex = 1212132
        Me.BtnAceptar.Values.Text = "Aceptar"
        '
        'txtVisualContaEmpresa
        '
        Me.txtVisualContaEmpresa.BackColor = System.Drawing.Color.White
        Me.txtVisualContaEmpresa.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtVisualContaEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVisualContaEmpresa.CbBuscarEntidad = Nothing
        Me.txtVisualContaEmpresa.CbBuscarPosicion = 0
        Me.txtVisualContaEmpresa.CbDecimals = CType(2, Byte)
        Me.txtVisualContaEmpresa.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtVisualContaEmpresa.CbEsRequerido = False
        Me.txtVisualContaEmpresa.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtVisualContaEmpresa.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.txtVisualContaEmpresa.CbUserValues = Nothing
        Me.txtVisualContaEmpresa.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtVisualContaEmpresa.ForeColor = System.Drawing.Color.Black
        Me.txtVisualContaEmpresa.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtVisualContaEmpresa.Location = New System.Drawing.Point(6, 49)
        Me.txtVisualContaEmpresa.Name = "txtVisualContaEmpresa"
        Me.txtVisualContaEmpresa.Size = New System.Drawing.Size(188, 20)
        Me.txtVisualContaEmpresa.TabIndex = 1212131
        Me.txtVisualContaEmpresa.Tag = "7"
        '
        'LabelEx56
        '
        Me.LabelEx56.AutoSize = True
        Me.LabelEx56.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx56.Location = New System.Drawing.Point(6, 33)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.Size = New System.Drawing.Size(176, 13)
        Me.LabelEx56.TabIndex = 1212130
        Me.LabelEx56.Text = "Nombre Corto Empresa Conta."
        '
        'BtnCan
        '
        Me.BtnCan.Location = New System.Drawing.Point(464, 12)
        Me.BtnCan.Name = "BtnCan"
        Me.BtnCan.Size = New System.Drawing.Size(61, 20)
        Me.BtnCan.TabIndex = 2121255
        Me.BtnCan.Tag = "cfgbanco"
        Me.BtnCan.Values.Text = "Cancelar"
        '
        'BtnAcep
        '
        Me.BtnAcep.Location = New System.Drawing.Point(397, 12)
        Me.BtnAcep.Name = "BtnAcep"
        Me.BtnAcep.Size = New System.Drawing.Size(61, 20)
        Me.BtnAcep.TabIndex = 2121255
        Me.BtnAcep.Tag = "cfgbanco"
        Me.BtnAcep.Values.Text = "Aceptar"
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx10.Location = New System.Drawing.Point(141, 14)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(56, 13)
        Me.LabelEx10.TabIndex = 2121249
        Me.LabelEx10.Text = "Empresa"
        '
        'TxTnomempresa
        '
        Me.TxTnomempresa.BackColor = System.Drawing.Color.White
        Me.TxTnomempresa.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TxTnomempresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTnomempresa.CbBuscarEntidad = Nothing
        Me.TxTnomempresa.CbBuscarPosicion = 0
        Me.TxTnomempresa.CbDecimals = CType(2, Byte)
        Me.TxTnomempresa.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TxTnomempresa.CbEsRequerido = False
        Me.TxTnomempresa.CbFormat = CLPTextBox.tbFormats.Normal
        Me.TxTnomempresa.CbTipoTexto = CLPTextBox.TipTexto.Todos
        Me.TxTnomempresa.CbUserValues = Nothing
        Me.TxTnomempresa.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TxTnomempresa.ForeColor = System.Drawing.Color.Black
        Me.TxTnomempresa.ForeColorDisabled = System.Drawing.Color.Red
        Me.TxTnomempresa.Location = New System.Drawing.Point(203, 12)
        Me.TxTnomempresa.Name = "TxTnomempresa"
        Me.TxTnomempresa.Size = New System.Drawing.Size(188, 20)
        Me.TxTnomempresa.TabIndex = 5
        Me.TxTnomempresa.Tag = "13"
        '
        'EA_ExportarContabilidad_T_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitTabPage = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.TipoEspacio.Maximizar
        Me.ClientSize = New System.Drawing.Size(933, 677)
        Me.Name = "EA_ExportarContabilidad_T_General"
        Me.Text = "EA_ExportarContabilidad_T_General"
        CType(Me.TlbTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbTabla.ResumeLayout(False)
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtFilasSeleccionadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrVisualConta.ResumeLayout(False)
        Me.GrVisualConta.PerformLayout()
        CType(Me.BtnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAcep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrVisualConta As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtVisualContaEmpresa As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx56 As CLPLabel.LabelEx
    Friend WithEvents BtnCan As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BtnAcep As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx10 As CLPLabel.LabelEx
    Friend WithEvents TxTnomempresa As CLPTextBox.TextBoxEx
End Class
