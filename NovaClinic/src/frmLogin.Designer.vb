<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits PRELogin.frmLogin

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dispose", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMensaje
        '
        Me.lblMensaje.Location = New System.Drawing.Point(11, 339)
        '
        'btnCancelar
        '
        Me.btnCancelar.StateCommon.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnCancelar.StateNormal.Back.Color1 = System.Drawing.Color.DarkOrange
        Me.btnCancelar.StateNormal.Back.Color2 = System.Drawing.Color.White
        Me.btnCancelar.StateNormal.Back.ColorAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnCancelar.StateNormal.Back.ColorStyle = CType(14, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnCancelar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnCancelar.StateNormal.Content.ShortText.Color2 = System.Drawing.Color.Black
        Me.btnCancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.StatePressed.Back.Color1 = System.Drawing.Color.Bisque
        Me.btnCancelar.StateTracking.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.StateCommon.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnAceptar.StateNormal.Back.Color1 = System.Drawing.Color.DarkOrange
        Me.btnAceptar.StateNormal.Back.Color2 = System.Drawing.Color.White
        Me.btnAceptar.StateNormal.Back.ColorAlign = ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign.Local
        Me.btnAceptar.StateNormal.Back.ColorStyle = CType(14, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.btnAceptar.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnAceptar.StateNormal.Content.ShortText.Color2 = System.Drawing.Color.Black
        Me.btnAceptar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.StatePressed.Back.Color1 = System.Drawing.Color.Bisque
        Me.btnAceptar.StateTracking.Back.Color1 = System.Drawing.Color.Moccasin
        Me.btnAceptar.Values.Text = "Aceptar"
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(289, 327)
        Me.Name = "frmLogin"
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
