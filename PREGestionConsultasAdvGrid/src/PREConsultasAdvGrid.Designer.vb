<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PREConsultasAdvGrid
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvConsultas = New System.Windows.Forms.DataGridView
        Me.lblProcedimiento = New System.Windows.Forms.Label
        Me.cmbProcedimientos = New System.Windows.Forms.ComboBox
        Me.btnNueva = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        CType(Me.dgvConsultas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvConsultas
        '
        Me.dgvConsultas.AllowUserToAddRows = False
        Me.dgvConsultas.AllowUserToDeleteRows = False
        Me.dgvConsultas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvConsultas.Location = New System.Drawing.Point(12, 12)
        Me.dgvConsultas.MultiSelect = False
        Me.dgvConsultas.Name = "dgvConsultas"
        Me.dgvConsultas.ReadOnly = True
        Me.dgvConsultas.RowHeadersVisible = False
        Me.dgvConsultas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConsultas.Size = New System.Drawing.Size(420, 200)
        Me.dgvConsultas.TabIndex = 0
        '
        'lblProcedimiento
        '
        Me.lblProcedimiento.AutoSize = True
        Me.lblProcedimiento.Location = New System.Drawing.Point(12, 227)
        Me.lblProcedimiento.Name = "lblProcedimiento"
        Me.lblProcedimiento.Text = "Nueva consulta:"
        '
        'cmbProcedimientos
        '
        Me.cmbProcedimientos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProcedimientos.Location = New System.Drawing.Point(110, 224)
        Me.cmbProcedimientos.Name = "cmbProcedimientos"
        Me.cmbProcedimientos.Size = New System.Drawing.Size(220, 21)
        Me.cmbProcedimientos.TabIndex = 1
        '
        'btnNueva
        '
        Me.btnNueva.Location = New System.Drawing.Point(342, 222)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(90, 25)
        Me.btnNueva.TabIndex = 2
        Me.btnNueva.Text = "Añadir"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(246, 262)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 25)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(342, 262)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 25)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        '
        'PREConsultasAdvGrid
        '
        Me.AcceptButton = Me.btnAceptar
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(444, 299)
        Me.Controls.Add(Me.dgvConsultas)
        Me.Controls.Add(Me.lblProcedimiento)
        Me.Controls.Add(Me.cmbProcedimientos)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PREConsultasAdvGrid"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consultas"
        CType(Me.dgvConsultas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents dgvConsultas As System.Windows.Forms.DataGridView
    Friend WithEvents lblProcedimiento As System.Windows.Forms.Label
    Friend WithEvents cmbProcedimientos As System.Windows.Forms.ComboBox
    Friend WithEvents btnNueva As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
