Partial Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.UiTabPage12.Controls.Add(Me.LabelEx63)
        Me.UiTabPage12.Controls.Add(Me.cmbpercfgagecita_2)
        Me.UiTabPage12.Controls.Add(Me.txtpercfgagecita_1)
        Me.UiTabPage12.Controls.Add(Me.txtpercfgagecita_0)
        Me.UiTabPage12.Key = "percfgagecita"
        Me.UiTabPage12.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage12.Name = "UiTabPage12"
        Me.UiTabPage12.Size = New System.Drawing.Size(970, 366)
        Me.UiTabPage12.TabIndex = 20
        Me.UiTabPage12.Tag = "400"
        Me.UiTabPage12.Text = "Cfg. Citas Agenda"
        '
        'txtpercfgagecita_3
        '
        Me.txtpercfgagecita_3.BackColor = System.Drawing.Color.White
        Me.txtpercfgagecita_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercfgagecita_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercfgagecita_3.CbBuscarEntidad = Nothing
        Me.txtpercfgagecita_3.CbBuscarPosicion = 0
        Me.txtpercfgagecita_3.CbDecimals = CType(2, Byte)
        Me.txtpercfgagecita_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercfgagecita_3.CbEsRequerido = False
        Me.txtpercfgagecita_3.CbFormat = CLPTextBox.tbFormats.Numerico
        Me.txtpercfgagecita_3.CbTipoTexto = CLPTextBox.TipTexto.Mayusculas
        Me.txtpercfgagecita_3.CbUserValues = Nothing
        Me.txtpercfgagecita_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercfgagecita_3.ForeColor = System.Drawing.Color.Black
        Me.txtpercfgagecita_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercfgagecita_3.Location = New System.Drawing.Point(456, 13)
        Me.txtpercfgagecita_3.Name = "txtpercfgagecita_3"
        Me.txtpercfgagecita_3.Size = New System.Drawing.Size(44, 20)
        Me.txtpercfgagecita_3.TabIndex = 5
        Me.txtpercfgagecita_3.Tag = "3"
        Me.txtpercfgagecita_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx64
        '
        Me.LabelEx64.AutoSize = True
        Me.LabelEx64.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx64.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx64.Location = New System.Drawing.Point(311, 16)
        Me.LabelEx64.Name = "LabelEx64"
        Me.LabelEx64.Size = New System.Drawing.Size(141, 13)
        Me.LabelEx64.TabIndex = 12324
        Me.LabelEx64.Text = "Nº intervalos a ocupar : "
        '
        'LabelEx63
        '
        Me.LabelEx63.AutoSize = True
        Me.LabelEx63.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx63.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx63.Location = New System.Drawing.Point(17, 16)
        Me.LabelEx63.Name = "LabelEx63"
        Me.LabelEx63.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx63.TabIndex = 12324
        Me.LabelEx63.Text = "Tipo cita : "
        '
        'cmbpercfgagecita_2
        '
        Me.cmbpercfgagecita_2.BackColor = System.Drawing.Color.White
        Me.cmbpercfgagecita_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbpercfgagecita_2.CbBuscarEntidad = "tipagecita"
        Me.cmbpercfgagecita_2.CbBuscarPosicion = 0
        Me.cmbpercfgagecita_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Mayusculas
        Me.cmbpercfgagecita_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbpercfgagecita_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbpercfgagecita_2.ForeColor = System.Drawing.Color.Black
        Me.cmbpercfgagecita_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbpercfgagecita_2.FormattingEnabled = True
        Me.cmbpercfgagecita_2.Location = New System.Drawing.Point(87, 13)
        Me.cmbpercfgagecita_2.Name = "cmbpercfgagecita_2"
        Me.cmbpercfgagecita_2.Size = New System.Drawing.Size(218, 21)
        Me.cmbpercfgagecita_2.TabIndex = 0
        Me.cmbpercfgagecita_2.Tag = "2"
        '
        'txtpercfgagecita_1
        '
        Me.txtpercfgagecita_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercfgagecita_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercfgagecita_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercfgagecita_1.CbBuscarEntidad = Nothing
        Me.txtpercfgagecita_1.CbBuscarPosicion = 0
        Me.txtpercfgagecita_1.CbDecimals = CType(2, Byte)
        Me.txtpercfgagecita_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercfgagecita_1.CbEsRequerido = False
        Me.txtpercfgagecita_1.CbFormat = CLPTextBox.tbFormats.Letras
        Me.txtpercfgagecita_1.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpercfgagecita_1.CbUserValues = Nothing
        Me.txtpercfgagecita_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercfgagecita_1.ForeColor = System.Drawing.Color.Red
        Me.txtpercfgagecita_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercfgagecita_1.Location = New System.Drawing.Point(116, 14)
        Me.txtpercfgagecita_1.Name = "txtpercfgagecita_1"
        Me.txtpercfgagecita_1.ReadOnly = True
        Me.txtpercfgagecita_1.Size = New System.Drawing.Size(23, 20)
        Me.txtpercfgagecita_1.TabIndex = 0
        Me.txtpercfgagecita_1.Tag = "1"
        '
        'txtpercfgagecita_0
        '
        Me.txtpercfgagecita_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercfgagecita_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtpercfgagecita_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpercfgagecita_0.CbBuscarEntidad = Nothing
        Me.txtpercfgagecita_0.CbBuscarPosicion = 0
        Me.txtpercfgagecita_0.CbDecimals = CType(2, Byte)
        Me.txtpercfgagecita_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtpercfgagecita_0.CbEsRequerido = False
        Me.txtpercfgagecita_0.CbFormat = CLPTextBox.tbFormats.Letras
        Me.txtpercfgagecita_0.CbTipoTexto = CLPTextBox.TipTexto.Letras
        Me.txtpercfgagecita_0.CbUserValues = Nothing
        Me.txtpercfgagecita_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtpercfgagecita_0.ForeColor = System.Drawing.Color.Red
        Me.txtpercfgagecita_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtpercfgagecita_0.Location = New System.Drawing.Point(87, 14)
        Me.txtpercfgagecita_0.Name = "txtpercfgagecita_0"
        Me.txtpercfgagecita_0.ReadOnly = True
        Me.txtpercfgagecita_0.Size = New System.Drawing.Size(23, 20)
        Me.txtpercfgagecita_0.TabIndex = 0
        Me.txtpercfgagecita_0.Tag = "0"
        '
        'Personal_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.idTablaRel = ""
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Personal_F_General"
        Me.Text = "Personal_F_General"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.SplitContainer1, 0)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.TDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JTab.ResumeLayout(False)
        Me.JTab.PerformLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNuevaRela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimirCuadricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnGuardar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBtnAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGridBTN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSeguridadUsuarioFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.CMCombo.ResumeLayout(False)
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        Me.UiTabPage8.ResumeLayout(False)
        Me.UiTabPage8.PerformLayout()
        Me.UiTabPage9.ResumeLayout(False)
        Me.UiTabPage9.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage7.ResumeLayout(False)
        Me.UiTabPage7.PerformLayout()
        Me.UiTabPage10.ResumeLayout(False)
        Me.UiTabPage10.PerformLayout()
        Me.UiTabPage11.ResumeLayout(False)
        Me.UiTabPage11.PerformLayout()
        Me.UiTabPage12.ResumeLayout(False)
        Me.UiTabPage12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
