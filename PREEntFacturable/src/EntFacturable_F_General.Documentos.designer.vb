Partial Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

    'NOTA: El Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'LabelEx45
        '
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.Size = New System.Drawing.Size(34, 13)
        Me.LabelEx45.TabIndex = 170
        Me.LabelEx45.Text = "Ruta"
        '
        'cmbentdocumento_2
        '
        Me.cmbentdocumento_2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbentdocumento_2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbentdocumento_2.BackColor = System.Drawing.Color.White
        Me.cmbentdocumento_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbentdocumento_2.CbBuscarEntidad = "tipdocentidad"
        Me.cmbentdocumento_2.CbBuscarPosicion = 0
        Me.cmbentdocumento_2.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.AlfaNumerico
        Me.cmbentdocumento_2.ContextMenuStrip = Me.CMCombo
        Me.cmbentdocumento_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbentdocumento_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbentdocumento_2.ForeColor = System.Drawing.Color.Black
        Me.cmbentdocumento_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbentdocumento_2.FormattingEnabled = True
        Me.cmbentdocumento_2.Location = New System.Drawing.Point(118, 18)
        Me.cmbentdocumento_2.Name = "cmbentdocumento_2"
        Me.cmbentdocumento_2.Size = New System.Drawing.Size(211, 21)
        Me.cmbentdocumento_2.TabIndex = 168
        Me.cmbentdocumento_2.Tag = "2"
        '
        'txtentdocumento_3
        '
        Me.txtentdocumento_3.BackColor = System.Drawing.Color.White
        Me.txtentdocumento_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentdocumento_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdocumento_3.CbBuscarEntidad = "residente"
        Me.txtentdocumento_3.CbBuscarPosicion = 2
        Me.txtentdocumento_3.CbDecimals = CType(2, Byte)
        Me.txtentdocumento_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdocumento_3.CbEsRequerido = False
        Me.txtentdocumento_3.CbFormat = CLPTextBox.tbFormats.Normal
        Me.txtentdocumento_3.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.txtentdocumento_3.CbUserValues = Nothing
        Me.txtentdocumento_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdocumento_3.ForeColor = System.Drawing.Color.Black
        Me.txtentdocumento_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdocumento_3.Location = New System.Drawing.Point(15, 63)
        Me.txtentdocumento_3.Name = "txtentdocumento_3"
        Me.txtentdocumento_3.Size = New System.Drawing.Size(409, 20)
        Me.txtentdocumento_3.TabIndex = 165
        Me.txtentdocumento_3.Tag = "3"
        '
        'txtentdocumento_0
        '
        Me.txtentdocumento_0.BackColor = System.Drawing.Color.White
        Me.txtentdocumento_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentdocumento_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdocumento_0.CbBuscarEntidad = ""
        Me.txtentdocumento_0.CbBuscarPosicion = 2
        Me.txtentdocumento_0.CbDecimals = CType(2, Byte)
        Me.txtentdocumento_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdocumento_0.CbEsRequerido = False
        Me.txtentdocumento_0.CbFormat = CLPTextBox.tbFormats.Numeric
        Me.txtentdocumento_0.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.txtentdocumento_0.CbUserValues = Nothing
        Me.txtentdocumento_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdocumento_0.ForeColor = System.Drawing.Color.Black
        Me.txtentdocumento_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdocumento_0.Location = New System.Drawing.Point(270, 63)
        Me.txtentdocumento_0.MaxLength = 5
        Me.txtentdocumento_0.Name = "txtentdocumento_0"
        Me.txtentdocumento_0.Size = New System.Drawing.Size(59, 20)
        Me.txtentdocumento_0.TabIndex = 14
        Me.txtentdocumento_0.Tag = "0"
        Me.txtentdocumento_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtentdocumento_1
        '
        Me.txtentdocumento_1.BackColor = System.Drawing.Color.White
        Me.txtentdocumento_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtentdocumento_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtentdocumento_1.CbBuscarEntidad = "residente"
        Me.txtentdocumento_1.CbBuscarPosicion = 2
        Me.txtentdocumento_1.CbDecimals = CType(2, Byte)
        Me.txtentdocumento_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtentdocumento_1.CbEsRequerido = False
        Me.txtentdocumento_1.CbFormat = CLPTextBox.tbFormats.Numeric
        Me.txtentdocumento_1.CbTipoTexto = CLPTextBox.TipTexto.AlfaNumerico
        Me.txtentdocumento_1.CbUserValues = Nothing
        Me.txtentdocumento_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtentdocumento_1.ForeColor = System.Drawing.Color.Black
        Me.txtentdocumento_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtentdocumento_1.Location = New System.Drawing.Point(335, 63)
        Me.txtentdocumento_1.MaxLength = 5
        Me.txtentdocumento_1.Name = "txtentdocumento_1"
        Me.txtentdocumento_1.Size = New System.Drawing.Size(59, 20)
        Me.txtentdocumento_1.TabIndex = 14
        Me.txtentdocumento_1.Tag = "1"
        Me.txtentdocumento_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelEx46
        '
        Me.LabelEx46.AutoSize = True
        Me.LabelEx46.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx46.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx46.Location = New System.Drawing.Point(15, 47)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.Size = New System.Drawing.Size(72, 13)
        Me.LabelEx46.TabIndex = 167
        Me.LabelEx46.Text = "Descripción"
        '
        'LabelEx47
        '
        Me.LabelEx47.AutoSize = True
        Me.LabelEx47.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx47.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx47.Location = New System.Drawing.Point(13, 21)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.Size = New System.Drawing.Size(99, 13)
        Me.LabelEx47.TabIndex = 166
        Me.LabelEx47.Text = "Tipo Documento"
        '
        'btnBuscarFichero
        '
        Me.btnBuscarFichero.Location = New System.Drawing.Point(430, 109)
        Me.btnBuscarFichero.Name = "btnBuscarFichero"
        Me.btnBuscarFichero.Size = New System.Drawing.Size(130, 27)
        Me.btnBuscarFichero.TabIndex = 171
        Me.btnBuscarFichero.Text = "Buscar Fichero"
        Me.btnBuscarFichero.UseVisualStyleBackColor = True
        '
        'OFFichero
        '
        Me.OFFichero.FileName = "OpenFileDialog1"
        '
        'EntFacturable_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 772)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "EntFacturable_F_General"
        Me.Text = "EntFacturable_F_General"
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
        Me.CMCombo.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.BtnCnPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        CType(Me.BtnPaciente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCntFacturable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage7.ResumeLayout(False)
        Me.UiTabPage7.PerformLayout()
        Me.UiTabPage8.ResumeLayout(False)
        Me.UiTabPage8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
