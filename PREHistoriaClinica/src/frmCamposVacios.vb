Public Class frmCamposVacios

    Public Sub New(ByVal dt As DataTable)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        dtGrid = dt
    End Sub

    Private dtGrid As DataTable

    Private Sub TBtnEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEntrada.Click
        Me.Close()
    End Sub

    Private Sub frmCamposVacios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GC.DataSource = dtGrid

        ' Binding dtGrid creates the grid columns, so the table must have at least one column
        ' here.
        GV.Columns(0).Width = 600
    End Sub
End Class
