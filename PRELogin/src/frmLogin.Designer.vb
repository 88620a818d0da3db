<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmbServidor = New CLPComboBox.ComboBoxEx
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblSoltetixWeb = New System.Windows.Forms.Label
        Me.lblTalleZoWeb = New System.Windows.Forms.Label
        Me.lblMensaje = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbBBDD = New CLPComboBox.ComboBoxEx
        Me.TextBoxEx2 = New CLPTextBox.TextBoxEx
        Me.TextBoxEx1 = New CLPTextBox.TextBoxEx
        Me.lblPass = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAceptar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbServidor)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lblMensaje)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 327)
        Me.Panel1.TabIndex = 17
        '
        'cmbServidor
        '
        Me.cmbServidor.BackColor = System.Drawing.Color.White
        Me.cmbServidor.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbServidor.CbBuscarEntidad = Nothing
        Me.cmbServidor.CbBuscarPosicion = 0
        Me.cmbServidor.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Maiscula
        Me.cmbServidor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbServidor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbServidor.ForeColor = System.Drawing.Color.Black
        Me.cmbServidor.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbServidor.FormattingEnabled = True
        Me.cmbServidor.Location = New System.Drawing.Point(15, 169)
        Me.cmbServidor.Name = "cmbServidor"
        Me.cmbServidor.Size = New System.Drawing.Size(259, 21)
        Me.cmbServidor.TabIndex = 30
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.lblSoltetixWeb)
        Me.Panel3.Controls.Add(Me.lblTalleZoWeb)
        Me.Panel3.Location = New System.Drawing.Point(5, 300)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(277, 21)
        Me.Panel3.TabIndex = 33
        '
        'lblSoltetixWeb
        '
        Me.lblSoltetixWeb.AutoSize = True
        Me.lblSoltetixWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSoltetixWeb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoltetixWeb.Location = New System.Drawing.Point(115, 2)
        Me.lblSoltetixWeb.Name = "lblSoltetixWeb"
        Me.lblSoltetixWeb.Size = New System.Drawing.Size(156, 13)
        Me.lblSoltetixWeb.TabIndex = 31
        Me.lblSoltetixWeb.Text = "www.vendor-two.example"
        '
        'lblTalleZoWeb
        '
        Me.lblTalleZoWeb.AutoSize = True
        Me.lblTalleZoWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTalleZoWeb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTalleZoWeb.Location = New System.Drawing.Point(-2, 2)
        Me.lblTalleZoWeb.Name = "lblTalleZoWeb"
        Me.lblTalleZoWeb.Size = New System.Drawing.Size(105, 13)
        Me.lblTalleZoWeb.TabIndex = 31
        Me.lblTalleZoWeb.Text = "www.vendor-one.example"
        '
        'lblMensaje
        '
        Me.lblMensaje.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.Location = New System.Drawing.Point(11, 423)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(209, 16)
        Me.lblMensaje.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.cmbBBDD)
        Me.Panel2.Controls.Add(Me.TextBoxEx2)
        Me.Panel2.Controls.Add(Me.TextBoxEx1)
        Me.Panel2.Controls.Add(Me.lblPass)
        Me.Panel2.Controls.Add(Me.lblUsuario)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Controls.Add(Me.btnAceptar)
        Me.Panel2.Location = New System.Drawing.Point(5, 194)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(277, 105)
        Me.Panel2.TabIndex = 28
        '
        'cmbBBDD
        '
        Me.cmbBBDD.BackColor = System.Drawing.Color.White
        Me.cmbBBDD.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.cmbBBDD.CbBuscarEntidad = Nothing
        Me.cmbBBDD.CbBuscarPosicion = 0
        Me.cmbBBDD.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Maiscula
        Me.cmbBBDD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbBBDD.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmbBBDD.ForeColor = System.Drawing.Color.Black
        Me.cmbBBDD.ForeColorDisabled = System.Drawing.Color.Red
        Me.cmbBBDD.FormattingEnabled = True
        Me.cmbBBDD.Location = New System.Drawing.Point(10, 2)
        Me.cmbBBDD.Name = "cmbBBDD"
        Me.cmbBBDD.Size = New System.Drawing.Size(259, 21)
        Me.cmbBBDD.TabIndex = 34
        '
        'TextBoxEx2
        '
        Me.TextBoxEx2.BackColor = System.Drawing.Color.White
        Me.TextBoxEx2.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx2.CbBuscarEntidad = Nothing
        Me.TextBoxEx2.CbBuscarPosicion = 0
        Me.TextBoxEx2.CbDecimals = CType(2, Byte)
        Me.TextBoxEx2.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx2.CbEsRequerido = False
        Me.TextBoxEx2.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.TextBoxEx2.CbTipoTexto = CLPTextBox.TipTexto.Maiscula
        Me.TextBoxEx2.CbUserValues = Nothing
        Me.TextBoxEx2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx2.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx2.Location = New System.Drawing.Point(85, 51)
        Me.TextBoxEx2.Name = "TextBoxEx2"
        Me.TextBoxEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(63)
        Me.TextBoxEx2.Size = New System.Drawing.Size(174, 20)
        Me.TextBoxEx2.TabIndex = 1
        Me.TextBoxEx2.UseSystemPasswordChar = True
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.BackColor = System.Drawing.Color.White
        Me.TextBoxEx1.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBoxEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEx1.CbBuscarEntidad = Nothing
        Me.TextBoxEx1.CbBuscarPosicion = 0
        Me.TextBoxEx1.CbDecimals = CType(2, Byte)
        Me.TextBoxEx1.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.TextBoxEx1.CbEsRequerido = False
        Me.TextBoxEx1.CbFormat = CLPTextBox.tbFormats.Ninguno
        Me.TextBoxEx1.CbTipoTexto = CLPTextBox.TipTexto.Maiscula
        Me.TextBoxEx1.CbUserValues = Nothing
        Me.TextBoxEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxEx1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEx1.ForeColorDisabled = System.Drawing.Color.Red
        Me.TextBoxEx1.Location = New System.Drawing.Point(85, 25)
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.Size = New System.Drawing.Size(174, 20)
        Me.TextBoxEx1.TabIndex = 0
        '
        'lblPass
        '
        Me.lblPass.BackColor = System.Drawing.Color.White
        Me.lblPass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPass.Location = New System.Drawing.Point(6, 48)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(81, 23)
        Me.lblPass.TabIndex = 27
        Me.lblPass.Text = "Contraseña :"
        Me.lblPass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUsuario
        '
        Me.lblUsuario.BackColor = System.Drawing.Color.White
        Me.lblUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.Location = New System.Drawing.Point(18, 23)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(69, 20)
        Me.lblUsuario.TabIndex = 26
        Me.lblUsuario.Text = "Usuario :"
        Me.lblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(150, 79)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(61, 21)
        Me.btnCancelar.StateCommon.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnCancelar.StateNormal.Back.Color1 = System.Drawing.Color.DarkOrange
        Me.btnCancelar.StateNormal.Back.Color2 = System.Drawing.Color.White
        Me.btnCancelar.StateNormal.Back.ColorAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCancelar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.btnCancelar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnCancelar.StateNormal.Content.ShortText.Color2 = System.Drawing.Color.Black
        Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.StatePressed.Back.Color1 = System.Drawing.Color.Bisque
        Me.btnCancelar.StateTracking.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(68, 79)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(61, 21)
        Me.btnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.LightGreen
        Me.btnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.White
        Me.btnAceptar.StateNormal.Back.ColorAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnAceptar.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.btnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnAceptar.StateNormal.Content.ShortText.Color2 = System.Drawing.Color.Black
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Bisque
        Me.btnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(277, 190)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(289, 327)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inicio de Sesión"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Protected WithEvents lblMensaje As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Protected WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TextBoxEx2 As CLPTextBox.TextBoxEx
    Protected WithEvents TextBoxEx1 As CLPTextBox.TextBoxEx
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblTalleZoWeb As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblSoltetixWeb As System.Windows.Forms.Label
    Friend WithEvents cmbBBDD As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbServidor As CLPComboBox.ComboBoxEx

End Class
