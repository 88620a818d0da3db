<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAviso
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAviso))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtAviso = New CLPTextBox.TextBoxEx
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.LabelEx4 = New CLPLabel.LabelEx
        Me.cmbTipoAviso = New CLPComboBox.ComboBoxEx
        Me.LabelEx3 = New CLPLabel.LabelEx
        Me.LabelEx2 = New CLPLabel.LabelEx
        Me.dtFechFin = New CLPDateTimePicker.DateTimePickerEx
        Me.dtFechIni = New CLPDateTimePicker.DateTimePickerEx
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(458, 343)
        Me.SplitContainer1.SplitterDistance = 314
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SplitContainer3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(458, 314)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Descripción Aviso"
        '
        'txtAviso
        '
        Me.txtAviso.BackColor = System.Drawing.Color.White
        Me.txtAviso.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtAviso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAviso.CbBuscarEntidad = Nothing
        Me.txtAviso.CbBuscarPosicion = 0
        Me.txtAviso.CbDecimals = CType(2, Byte)
        Me.txtAviso.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtAviso.CbEsRequerido = False
        Me.txtAviso.CbFormat = CLPTextBox.tbFormats.Numero_Natural
        Me.txtAviso.CbTipoTexto = CLPTextBox.TipTexto.Normal
        Me.txtAviso.CbUserValues = Nothing
        Me.txtAviso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAviso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtAviso.ForeColor = System.Drawing.Color.Black
        Me.txtAviso.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtAviso.Location = New System.Drawing.Point(0, 0)
        Me.txtAviso.Multiline = True
        Me.txtAviso.Name = "txtAviso"
        Me.txtAviso.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAviso.Size = New System.Drawing.Size(452, 254)
        Me.txtAviso.TabIndex = 0
        Me.txtAviso.Tag = "6"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnAceptar)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelar)
        Me.SplitContainer2.Size = New System.Drawing.Size(458, 25)
        Me.SplitContainer2.SplitterDistance = 218
        Me.SplitContainer2.TabIndex = 0
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(62, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(84, 20)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.Values.ExtraText = ""
        Me.btnAceptar.Values.Image = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnAceptar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(72, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 20)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.Values.ExtraText = ""
        Me.btnCancelar.Values.Image = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCancelar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 18)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtAviso)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx4)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmbTipoAviso)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.LabelEx2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dtFechFin)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dtFechIni)
        Me.SplitContainer3.Size = New System.Drawing.Size(452, 293)
        Me.SplitContainer3.SplitterDistance = 254
        Me.SplitContainer3.TabIndex = 1
        '
        'LabelEx4
        '
        Me.LabelEx4.AutoSize = True
        Me.LabelEx4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx4.Location = New System.Drawing.Point(245, -2)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx4.TabIndex = 361
        Me.LabelEx4.Text = "Tipo aviso"
        '
        'cmbTipoAviso
        '
        Me.cmbTipoAviso.BackColor = System.Drawing.Color.White
        Me.cmbTipoAviso.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbTipoAviso.CbBuscarEntidad = "tipperiocidad"
        Me.cmbTipoAviso.CbBuscarPosicion = 0
        Me.cmbTipoAviso.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Normal
        Me.cmbTipoAviso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTipoAviso.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbTipoAviso.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoAviso.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbTipoAviso.FormattingEnabled = True
        Me.cmbTipoAviso.Location = New System.Drawing.Point(248, 11)
        Me.cmbTipoAviso.Name = "cmbTipoAviso"
        Me.cmbTipoAviso.Size = New System.Drawing.Size(191, 21)
        Me.cmbTipoAviso.TabIndex = 360
        Me.cmbTipoAviso.Tag = "31"
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx3.Location = New System.Drawing.Point(120, -2)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(59, 13)
        Me.LabelEx3.TabIndex = 359
        Me.LabelEx3.Text = "Fecha Fin"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx2.Location = New System.Drawing.Point(13, -1)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(74, 13)
        Me.LabelEx2.TabIndex = 358
        Me.LabelEx2.Text = "Fecha Inicio"
        '
        'dtFechFin
        '
        Me.dtFechFin.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechFin.Checked = False
        Me.dtFechFin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechFin.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechFin.Location = New System.Drawing.Point(123, 12)
        Me.dtFechFin.Name = "dtFechFin"
        Me.dtFechFin.ShowCheckBox = True
        Me.dtFechFin.Size = New System.Drawing.Size(110, 20)
        Me.dtFechFin.TabIndex = 357
        Me.dtFechFin.Tag = "24"
        '
        'dtFechIni
        '
        Me.dtFechIni.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.dtFechIni.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechIni.ForeColorDisabled = System.Drawing.Color.Red
        Me.dtFechIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechIni.Location = New System.Drawing.Point(15, 13)
        Me.dtFechIni.Name = "dtFechIni"
        Me.dtFechIni.Size = New System.Drawing.Size(97, 20)
        Me.dtFechIni.TabIndex = 356
        Me.dtFechIni.Tag = "24"
        '
        'frmAviso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(458, 343)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAviso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aviso"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAviso As CLPTextBox.TextBoxEx
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents cmbTipoAviso As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents dtFechFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFechIni As CLPDateTimePicker.DateTimePickerEx
End Class
