<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMBuscar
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMBuscar))
        Me.TDBGBuscar = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ContextMenuStripBuscar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CerrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.TDBGBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripBuscar.SuspendLayout()
        Me.SuspendLayout()
        '
        'TDBGBuscar
        '
        Me.TDBGBuscar.AllowArrows = False
        Me.TDBGBuscar.AllowColSelect = False
        Me.TDBGBuscar.AllowUpdate = False
        Me.TDBGBuscar.AllowUpdateOnBlur = False
        Me.TDBGBuscar.CaptionHeight = 17
        Me.TDBGBuscar.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Floating
        Me.TDBGBuscar.CellTipsDelay = 5
        Me.TDBGBuscar.ContextMenuStrip = Me.ContextMenuStripBuscar
        Me.TDBGBuscar.ColumnFooters = True
        Me.TDBGBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGBuscar.ExtendRightColumn = True
        Me.TDBGBuscar.FetchRowStyles = True
        Me.TDBGBuscar.FilterBar = True
        Me.TDBGBuscar.GroupByCaption = "Arrastre una columna aquí para agrupar por esa columna"
        Me.TDBGBuscar.Images.Add(CType(resources.GetObject("TDBGBuscar.Images"), System.Drawing.Image))
        Me.TDBGBuscar.LinesPerRow = 1
        Me.TDBGBuscar.Location = New System.Drawing.Point(0, 0)
        Me.TDBGBuscar.MaintainRowCurrency = True
        Me.TDBGBuscar.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.TDBGBuscar.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.TDBGBuscar.Name = "TDBGBuscar"
        Me.TDBGBuscar.PictureHeaderRow = CType(resources.GetObject("TDBGBuscar.PictureHeaderRow"), System.Drawing.Image)
        Me.TDBGBuscar.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.TDBGBuscar.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.TDBGBuscar.PreviewInfo.ZoomFactor = 75
        Me.TDBGBuscar.PrintInfo.PageSettings = CType(resources.GetObject("TDBGBuscar.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.TDBGBuscar.RowHeight = 15
        Me.TDBGBuscar.Size = New System.Drawing.Size(460, 469)
        Me.TDBGBuscar.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.TDBGBuscar.TabIndex = 1
        Me.TDBGBuscar.Text = "C1TrueDBGrid1"
        Me.TDBGBuscar.PropBag = resources.GetString("TDBGBuscar.PropBag")
        '
        'ContextMenuStripBuscar
        '
        Me.ContextMenuStripBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContextMenuStripBuscar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoToolStripMenuItem, Me.CerrarToolStripMenuItem})
        Me.ContextMenuStripBuscar.Name = "ContextMenuStripBuscar"
        Me.ContextMenuStripBuscar.Size = New System.Drawing.Size(110, 48)
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Image = CType(resources.GetObject("NuevoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.NuevoToolStripMenuItem.Text = "Nuevo"
        '
        'CerrarToolStripMenuItem
        '
        Me.CerrarToolStripMenuItem.Image = CType(resources.GetObject("CerrarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CerrarToolStripMenuItem.Name = "CerrarToolStripMenuItem"
        Me.CerrarToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.CerrarToolStripMenuItem.Text = "Cerrar"
        '
        'FRMBuscar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 469)
        Me.Controls.Add(Me.TDBGBuscar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRMBuscar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Buscar"
        CType(Me.TDBGBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripBuscar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TDBGBuscar As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents ContextMenuStripBuscar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CerrarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
