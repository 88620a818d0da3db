<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMDocumento
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnCrearDocumento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnAbrir = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TbtnGuardarServidor = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnEliminar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TBtnCerrar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.PanelDatos = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbPlantilla = New CLPComboBox.ComboBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNombreDocumento = New CLPTextBox.TextBoxEx
        Me.TDBGDocumentos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.KryptonPanel1.SuspendLayout()
        Me.PanelDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.TBtnCerrar)
        Me.KryptonPanel1.Controls.Add(Me.TBtnEliminar)
        Me.KryptonPanel1.Controls.Add(Me.TbtnGuardarServidor)
        Me.KryptonPanel1.Controls.Add(Me.TBtnAbrir)
        Me.KryptonPanel1.Controls.Add(Me.TBtnCrearDocumento)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonStrip
        Me.KryptonPanel1.Size = New System.Drawing.Size(760, 25)
        Me.KryptonPanel1.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanel1.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanel1.StateNormal.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.LinearVerticalMiddle
        Me.KryptonPanel1.TabIndex = 0
        '
        'TBtnCrearDocumento
        '
        Me.TBtnCrearDocumento.Location = New System.Drawing.Point(2, 1)
        Me.TBtnCrearDocumento.Name = "TBtnCrearDocumento"
        Me.TBtnCrearDocumento.Size = New System.Drawing.Size(110, 22)
        Me.TBtnCrearDocumento.TabIndex = 0
        Me.TBtnCrearDocumento.Text = "Crear documento"
        '
        'TBtnAbrir
        '
        Me.TBtnAbrir.Location = New System.Drawing.Point(114, 1)
        Me.TBtnAbrir.Name = "TBtnAbrir"
        Me.TBtnAbrir.Size = New System.Drawing.Size(72, 22)
        Me.TBtnAbrir.TabIndex = 1
        Me.TBtnAbrir.Text = "Abrir"
        '
        'TbtnGuardarServidor
        '
        Me.TbtnGuardarServidor.Location = New System.Drawing.Point(188, 1)
        Me.TbtnGuardarServidor.Name = "TbtnGuardarServidor"
        Me.TbtnGuardarServidor.Size = New System.Drawing.Size(122, 22)
        Me.TbtnGuardarServidor.TabIndex = 2
        Me.TbtnGuardarServidor.Text = "Guardar en servidor"
        '
        'TBtnEliminar
        '
        Me.TBtnEliminar.Location = New System.Drawing.Point(312, 1)
        Me.TBtnEliminar.Name = "TBtnEliminar"
        Me.TBtnEliminar.Size = New System.Drawing.Size(72, 22)
        Me.TBtnEliminar.TabIndex = 3
        Me.TBtnEliminar.Text = "Eliminar"
        '
        'TBtnCerrar
        '
        Me.TBtnCerrar.Location = New System.Drawing.Point(386, 1)
        Me.TBtnCerrar.Name = "TBtnCerrar"
        Me.TBtnCerrar.Size = New System.Drawing.Size(72, 22)
        Me.TBtnCerrar.TabIndex = 4
        Me.TBtnCerrar.Text = "Cerrar"
        '
        'PanelDatos
        '
        Me.PanelDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.PanelDatos.Controls.Add(Me.Label1)
        Me.PanelDatos.Controls.Add(Me.cmbPlantilla)
        Me.PanelDatos.Controls.Add(Me.Label2)
        Me.PanelDatos.Controls.Add(Me.txtNombreDocumento)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(760, 56)
        Me.PanelDatos.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Plantilla"
        '
        'cmbPlantilla
        '
        Me.cmbPlantilla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlantilla.Location = New System.Drawing.Point(8, 26)
        Me.cmbPlantilla.Name = "cmbPlantilla"
        Me.cmbPlantilla.Size = New System.Drawing.Size(300, 21)
        Me.cmbPlantilla.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(320, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nombre del documento"
        '
        'txtNombreDocumento
        '
        Me.txtNombreDocumento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreDocumento.Location = New System.Drawing.Point(320, 26)
        Me.txtNombreDocumento.MaxLength = 150
        Me.txtNombreDocumento.Name = "txtNombreDocumento"
        Me.txtNombreDocumento.Size = New System.Drawing.Size(300, 20)
        Me.txtNombreDocumento.TabIndex = 1
        '
        'TDBGDocumentos
        '
        Me.TDBGDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGDocumentos.Name = "TDBGDocumentos"
        Me.TDBGDocumentos.TabIndex = 2
        '
        'FRMDocumento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 500)
        Me.Controls.Add(Me.TDBGDocumentos)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FRMDocumento"
        Me.Text = "Mis documentos"
        Me.KryptonPanel1.ResumeLayout(False)
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents TBtnCrearDocumento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnAbrir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TbtnGuardarServidor As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PanelDatos As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPlantilla As CLPComboBox.ComboBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNombreDocumento As CLPTextBox.TextBoxEx
    Friend WithEvents TDBGDocumentos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
