Imports CLPLabel.LabelEx
Imports CLPTextBox.TextBoxEx
Imports CLPDateTimePicker.DateTimePickerEx
Imports CLPComboBox.ComboBoxEx
Imports CLPCheckBox.CheckBoxEx
Imports PREHerramientaBuscar

Partial Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoriaClinica_F_General))
        Me.txthisexploracionginecologica_4.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionginecologica_4.TabIndex = 395
        Me.txthisexploracionginecologica_4.Tag = "4"
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_4)
        Me.UiTabPage6.Controls.Add(Me.LabelEx30)
        Me.UiTabPage6.Controls.Add(Me.LabelEx25)
        Me.UiTabPage6.Controls.Add(Me.BtnBuscarEpisodioClinico_exploracionObste)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_5)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_7)
        Me.UiTabPage6.Controls.Add(Me.LabelEx26)
        Me.UiTabPage6.Controls.Add(Me.LabelEx27)
        Me.UiTabPage6.Controls.Add(Me.LabelEx28)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_3)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_2)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_0)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_1)
        Me.UiTabPage6.Controls.Add(Me.txthisexploracionobstetrica_6)
        Me.UiTabPage6.Key = "hisexploracionobstetrica"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(988, 534)
        Me.UiTabPage6.TabIndex = 122
        Me.UiTabPage6.Tag = "167"
        Me.UiTabPage6.Text = "Exploracion Obstetrica"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx30.Location = New System.Drawing.Point(39, 5)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(92, 13)
        Me.LabelEx30.TabIndex = 394
        Me.LabelEx30.Text = "Episodio Clínico"
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx25.Location = New System.Drawing.Point(11, 100)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx25.TabIndex = 384
        Me.LabelEx25.Text = "Ecografia"
        '
        'txthisexploracionobstetrica_5
        '
        Me.txthisexploracionobstetrica_5.BackColor = System.Drawing.Color.White
        Me.txthisexploracionobstetrica_5.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_5.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_5.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_5.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_5.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_5.CbEsRequerido = False
        Me.txthisexploracionobstetrica_5.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_5.CbTipoTexto = CLPTextBox.TipTexto.Decimal
        Me.txthisexploracionobstetrica_5.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_5.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionobstetrica_5.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_5.Location = New System.Drawing.Point(14, 116)
        Me.txthisexploracionobstetrica_5.Multiline = True
        Me.txthisexploracionobstetrica_5.Name = "txthisexploracionobstetrica_5"
        Me.txthisexploracionobstetrica_5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionobstetrica_5.Size = New System.Drawing.Size(724, 80)
        Me.txthisexploracionobstetrica_5.TabIndex = 383
        Me.txthisexploracionobstetrica_5.Tag = "5"
        '
        'txthisexploracionobstetrica_7
        '
        Me.txthisexploracionobstetrica_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_7.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_7.CbBuscarEntidad = "hisdiagnosticomedico"
        Me.txthisexploracionobstetrica_7.CbBuscarPosicion = 5
        Me.txthisexploracionobstetrica_7.CbDecimals = CType(4, Byte)
        Me.txthisexploracionobstetrica_7.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_7.CbEsRequerido = False
        Me.txthisexploracionobstetrica_7.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_7.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txthisexploracionobstetrica_7.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_7.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_7.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_7.Location = New System.Drawing.Point(42, 21)
        Me.txthisexploracionobstetrica_7.Multiline = True
        Me.txthisexploracionobstetrica_7.Name = "txthisexploracionobstetrica_7"
        Me.txthisexploracionobstetrica_7.ReadOnly = True
        Me.txthisexploracionobstetrica_7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionobstetrica_7.Size = New System.Drawing.Size(696, 43)
        Me.txthisexploracionobstetrica_7.TabIndex = 396
        Me.txthisexploracionobstetrica_7.Tag = "7"
        Me.txthisexploracionobstetrica_7.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx26.Location = New System.Drawing.Point(368, 81)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(34, 13)
        Me.LabelEx26.TabIndex = 381
        Me.LabelEx26.Text = "Talla"
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx27.Location = New System.Drawing.Point(588, 81)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(29, 13)
        Me.LabelEx27.TabIndex = 382
        Me.LabelEx27.Text = "FUR"
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx28.Location = New System.Drawing.Point(166, 81)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(34, 13)
        Me.LabelEx28.TabIndex = 380
        Me.LabelEx28.Text = "Peso"
        '
        'txthisexploracionobstetrica_3
        '
        Me.txthisexploracionobstetrica_3.BackColor = System.Drawing.Color.White
        Me.txthisexploracionobstetrica_3.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_3.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_3.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_3.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_3.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_3.CbEsRequerido = False
        Me.txthisexploracionobstetrica_3.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_3.CbTipoTexto = CLPTextBox.TipTexto.Decimal
        Me.txthisexploracionobstetrica_3.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_3.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionobstetrica_3.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_3.Location = New System.Drawing.Point(408, 79)
        Me.txthisexploracionobstetrica_3.Name = "txthisexploracionobstetrica_3"
        Me.txthisexploracionobstetrica_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionobstetrica_3.Size = New System.Drawing.Size(116, 20)
        Me.txthisexploracionobstetrica_3.TabIndex = 378
        Me.txthisexploracionobstetrica_3.Tag = "3"
        '
        'txthisexploracionobstetrica_2
        '
        Me.txthisexploracionobstetrica_2.BackColor = System.Drawing.Color.White
        Me.txthisexploracionobstetrica_2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_2.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_2.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_2.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_2.CbEsRequerido = False
        Me.txthisexploracionobstetrica_2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_2.CbTipoTexto = CLPTextBox.TipTexto.Decimal
        Me.txthisexploracionobstetrica_2.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_2.ForeColor = System.Drawing.Color.Black
        Me.txthisexploracionobstetrica_2.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_2.Location = New System.Drawing.Point(206, 79)
        Me.txthisexploracionobstetrica_2.Name = "txthisexploracionobstetrica_2"
        Me.txthisexploracionobstetrica_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthisexploracionobstetrica_2.Size = New System.Drawing.Size(116, 20)
        Me.txthisexploracionobstetrica_2.TabIndex = 379
        Me.txthisexploracionobstetrica_2.Tag = "2"
        '
        'txthisexploracionobstetrica_0
        '
        Me.txthisexploracionobstetrica_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_0.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_0.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_0.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_0.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_0.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_0.CbEsRequerido = False
        Me.txthisexploracionobstetrica_0.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_0.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txthisexploracionobstetrica_0.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_0.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_0.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_0.Location = New System.Drawing.Point(128, 116)
        Me.txthisexploracionobstetrica_0.Name = "txthisexploracionobstetrica_0"
        Me.txthisexploracionobstetrica_0.ReadOnly = True
        Me.txthisexploracionobstetrica_0.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionobstetrica_0.TabIndex = 385
        Me.txthisexploracionobstetrica_0.Tag = "0"
        '
        'txthisexploracionobstetrica_1
        '
        Me.txthisexploracionobstetrica_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_1.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_1.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_1.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_1.CbEsRequerido = False
        Me.txthisexploracionobstetrica_1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_1.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txthisexploracionobstetrica_1.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_1.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_1.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_1.Location = New System.Drawing.Point(171, 116)
        Me.txthisexploracionobstetrica_1.Name = "txthisexploracionobstetrica_1"
        Me.txthisexploracionobstetrica_1.ReadOnly = True
        Me.txthisexploracionobstetrica_1.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionobstetrica_1.TabIndex = 386
        Me.txthisexploracionobstetrica_1.Tag = "1"
        '
        'txthisexploracionobstetrica_6
        '
        Me.txthisexploracionobstetrica_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_6.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthisexploracionobstetrica_6.CbBuscarEntidad = Nothing
        Me.txthisexploracionobstetrica_6.CbBuscarPosicion = 0
        Me.txthisexploracionobstetrica_6.CbDecimals = CType(2, Byte)
        Me.txthisexploracionobstetrica_6.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txthisexploracionobstetrica_6.CbEsRequerido = False
        Me.txthisexploracionobstetrica_6.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.txthisexploracionobstetrica_6.CbTipoTexto = CLPTextBox.TipTexto.Texto
        Me.txthisexploracionobstetrica_6.CbUserValues = Nothing
        Me.txthisexploracionobstetrica_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_6.ForeColor = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_6.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_6.Location = New System.Drawing.Point(682, 21)
        Me.txthisexploracionobstetrica_6.Name = "txthisexploracionobstetrica_6"
        Me.txthisexploracionobstetrica_6.ReadOnly = True
        Me.txthisexploracionobstetrica_6.Size = New System.Drawing.Size(37, 20)
        Me.txthisexploracionobstetrica_6.TabIndex = 397
        Me.txthisexploracionobstetrica_6.Tag = "6"
        '
        'txthisexploracionobstetrica_4
        '
        Me.txthisexploracionobstetrica_4.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txthisexploracionobstetrica_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txthisexploracionobstetrica_4.ForeColorDisabled = System.Drawing.Color.Red
        Me.txthisexploracionobstetrica_4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txthisexploracionobstetrica_4.Location = New System.Drawing.Point(644, 77)
        Me.txthisexploracionobstetrica_4.Name = "txthisexploracionobstetrica_4"
        Me.txthisexploracionobstetrica_4.Size = New System.Drawing.Size(94, 20)
        Me.txthisexploracionobstetrica_4.TabIndex = 398
        Me.txthisexploracionobstetrica_4.Tag = "4"
        '
        'ObstetricaTStripMItem
        '
        Me.ObstetricaTStripMItem.Image = CType(resources.GetObject("ObstetricaTStripMItem.Image"), System.Drawing.Image)
        Me.ObstetricaTStripMItem.Name = "ObstetricaTStripMItem"
        Me.ObstetricaTStripMItem.Size = New System.Drawing.Size(278, 22)
        Me.ObstetricaTStripMItem.Text = "Obstetricia"
        '
        'EPISelObstetrica
        '
        Me.EPISelObstetrica.Image = CType(resources.GetObject("EPISelObstetrica.Image"), System.Drawing.Image)
        Me.EPISelObstetrica.Name = "EPISelObstetrica"
        Me.EPISelObstetrica.Size = New System.Drawing.Size(278, 22)
        Me.EPISelObstetrica.Text = "Solo Episodio Seleccionado (Obstetricia)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(275, 6)
        '
        'HistoriaClinica_F_General
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CbAjustarSplitCabecera = PREFormFicha.FormFicha.TipoEspacio.Alto
        Me.ClientSize = New System.Drawing.Size(990, 780)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "HistoriaClinica_F_General"
        Me.Text = "HistoriaClinica_F_General"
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
        Me.CMAviso.ResumeLayout(False)
        CType(Me.BtnBuscarDiagCie10_medico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_medico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Btnhisdiagnosticomedico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMTratDiagnosticoMed.ResumeLayout(False)
        CType(Me.BtnBuscarMedicamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMMedicamento.ResumeLayout(False)
        CType(Me.BtnBuscarEpisodioClinico_tratamientofarmacologico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMTratEpisodioClin.ResumeLayout(False)
        CType(Me.btnCopiarTratamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_prueba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionORL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionGine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarEpisodioClinico_exploracionObste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMElementoAnalisis.ResumeLayout(False)
        Me.CMRehabilitacion.ResumeLayout(False)
        Me.UiTabPage25.ResumeLayout(False)
        Me.UiTabPage25.PerformLayout()
        Me.UiTabPage26.ResumeLayout(False)
        Me.UiTabPage26.PerformLayout()
        Me.UiTabPage30.ResumeLayout(False)
        Me.UiTabPage30.PerformLayout()
        CType(Me.btnCalcularFecha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage32.ResumeLayout(False)
        Me.UiTabPage32.PerformLayout()
        Me.CMTest.ResumeLayout(False)
        CType(Me.BtnAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        CType(Me.btnImprimirHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmTBtnImprimirHistoria.ResumeLayout(False)
        CType(Me.TBtnConsentimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
