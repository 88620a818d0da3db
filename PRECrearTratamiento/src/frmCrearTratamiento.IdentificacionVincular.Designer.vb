Partial Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.cmbTipIdentificadorVincular.Tag = "21"
        Me.LabelEx59.AutoSize = True
        Me.LabelEx59.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx59.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx59.Location = New System.Drawing.Point(220, 18)
        Me.LabelEx59.Name = "LabelEx59"
        Me.LabelEx59.Size = New System.Drawing.Size(37, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx59, Nothing)
        Me.LabelEx59.TabIndex = 423423559
        Me.LabelEx59.Text = "Letra"
        '
        'LabelEx60
        '
        Me.LabelEx60.AutoSize = True
        Me.LabelEx60.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx60.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx60.Location = New System.Drawing.Point(133, 19)
        Me.LabelEx60.Name = "LabelEx60"
        Me.LabelEx60.Size = New System.Drawing.Size(51, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx60, Nothing)
        Me.LabelEx60.TabIndex = 423423558
        Me.LabelEx60.Text = "Número"
        '
        'txtNumIdentificVincular
        '
        Me.txtNumIdentificVincular.BackColor = System.Drawing.Color.White
        Me.txtNumIdentificVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumIdentificVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumIdentificVincular.CbBuscarEntidad = "Cliente"
        Me.txtNumIdentificVincular.CbBuscarPosicion = CType(2, Short)
        Me.txtNumIdentificVincular.CbDecimals = CType(2, Byte)
        Me.txtNumIdentificVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumIdentificVincular.CbEsRequerido = False
        Me.txtNumIdentificVincular.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtNumIdentificVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtNumIdentificVincular.CbUserValues = Nothing
        Me.txtNumIdentificVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumIdentificVincular.ForeColor = System.Drawing.Color.Black
        Me.txtNumIdentificVincular.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumIdentificVincular.Location = New System.Drawing.Point(137, 34)
        Me.txtNumIdentificVincular.Name = "txtNumIdentificVincular"
        Me.txtNumIdentificVincular.Size = New System.Drawing.Size(80, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumIdentificVincular, Nothing)
        Me.txtNumIdentificVincular.TabIndex = 423423557
        Me.txtNumIdentificVincular.Tag = "9"
        '
        'LabelEx56
        '
        Me.LabelEx56.AutoSize = True
        Me.LabelEx56.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx56.Location = New System.Drawing.Point(376, 19)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.Size = New System.Drawing.Size(35, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx56, Nothing)
        Me.LabelEx56.TabIndex = 423423554
        Me.LabelEx56.Text = "C.I.P."
        '
        'LabelEx57
        '
        Me.LabelEx57.AutoSize = True
        Me.LabelEx57.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx57.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx57.Location = New System.Drawing.Point(257, 19)
        Me.LabelEx57.Name = "LabelEx57"
        Me.LabelEx57.Size = New System.Drawing.Size(83, 13)
        Me.ToolTipController1.SetSuperTip(Me.LabelEx57, Nothing)
        Me.LabelEx57.TabIndex = 423423555
        Me.LabelEx57.Text = "Nº Seg. Social"
        '
        'txtCIPVincular
        '
        Me.txtCIPVincular.BackColor = System.Drawing.Color.White
        Me.txtCIPVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCIPVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCIPVincular.CbBuscarEntidad = "Cliente"
        Me.txtCIPVincular.CbBuscarPosicion = CType(2, Short)
        Me.txtCIPVincular.CbDecimals = CType(2, Byte)
        Me.txtCIPVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtCIPVincular.CbEsRequerido = False
        Me.txtCIPVincular.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtCIPVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtCIPVincular.CbUserValues = Nothing
        Me.txtCIPVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCIPVincular.ForeColor = System.Drawing.Color.Black
        Me.txtCIPVincular.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtCIPVincular.Location = New System.Drawing.Point(378, 34)
        Me.txtCIPVincular.Name = "txtCIPVincular"
        Me.txtCIPVincular.Size = New System.Drawing.Size(111, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtCIPVincular, Nothing)
        Me.txtCIPVincular.TabIndex = 423423552
        Me.txtCIPVincular.Tag = "9"
        '
        'txtNumSSVincular
        '
        Me.txtNumSSVincular.BackColor = System.Drawing.Color.White
        Me.txtNumSSVincular.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtNumSSVincular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumSSVincular.CbBuscarEntidad = "Cliente"
        Me.txtNumSSVincular.CbBuscarPosicion = CType(2, Short)
        Me.txtNumSSVincular.CbDecimals = CType(2, Byte)
        Me.txtNumSSVincular.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNumSSVincular.CbEsRequerido = False
        Me.txtNumSSVincular.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtNumSSVincular.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtNumSSVincular.CbUserValues = Nothing
        Me.txtNumSSVincular.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNumSSVincular.ForeColor = System.Drawing.Color.Black
        Me.txtNumSSVincular.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtNumSSVincular.Location = New System.Drawing.Point(259, 34)
        Me.txtNumSSVincular.Name = "txtNumSSVincular"
        Me.txtNumSSVincular.Size = New System.Drawing.Size(113, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtNumSSVincular, Nothing)
        Me.txtNumSSVincular.TabIndex = 423423553
        Me.txtNumSSVincular.Tag = "9"
        '
        'txtidPacAnexo
        '
        Me.txtidPacAnexo.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPacAnexo.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtidPacAnexo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtidPacAnexo.CbBuscarEntidad = "CfgContador"
        Me.txtidPacAnexo.CbBuscarPosicion = CType(1, Short)
        Me.txtidPacAnexo.CbDecimals = CType(2, Byte)
        Me.txtidPacAnexo.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtidPacAnexo.CbEsRequerido = False
        Me.txtidPacAnexo.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txtidPacAnexo.CbTipoTexto = CLPTextBox.TipTexto.Entero
        Me.txtidPacAnexo.CbUserValues = Nothing
        Me.txtidPacAnexo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtidPacAnexo.ForeColor = System.Drawing.Color.Red
        Me.txtidPacAnexo.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtidPacAnexo.Location = New System.Drawing.Point(495, 33)
        Me.txtidPacAnexo.Name = "txtidPacAnexo"
        Me.txtidPacAnexo.ReadOnly = True
        Me.txtidPacAnexo.Size = New System.Drawing.Size(47, 20)
        Me.ToolTipController1.SetSuperTip(Me.txtidPacAnexo, Nothing)
        Me.txtidPacAnexo.TabIndex = 423423551
        Me.txtidPacAnexo.Tag = ""
        Me.txtidPacAnexo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmCrearTratamiento
        '
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1203, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrearTratamiento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ToolTipController1.SetSuperTip(Me, Nothing)
        Me.Text = "Crear orden de trabajo"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TbtnVerCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSoloSesiones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCrearTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.grNuevoTratamiento.ResumeLayout(False)
        Me.grNuevoTratamiento.PerformLayout()
        CType(Me.btnCancelarTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGuardarySeguir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptarTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonBorderEdge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonBorderEdge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVerAutorizaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAñadirSesiones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnActualizaCitasFisio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.btnCopiarHoras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEliminarTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevoTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGenerarCitasAut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEstablecerCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarMedico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarFisio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarConcepto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuscarEpisodio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevoPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevoDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevoContacto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVincularEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevoEpisodio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevaEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        CType(Me.btnCancelarCobro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        CType(Me.btnBuscarTodosPacientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPacAnexo.ResumeLayout(False)
        Me.gbPacAnexo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
