' Stand-in for C1.Win.C1TrueDBGrid.Split: the grid's one view, with its caption, columns and styles.
Namespace C1.Win.C1TrueDBGrid
    Public Class Split
        Private ReadOnly grid As C1TrueDBGrid
        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
        Public ReadOnly Property HeadingStyle As New Style
        Public ReadOnly Property RecordSelectorStyle As New Style
        Public Property CaptionHeight As Integer
        Public Property FetchRowStyles As Boolean

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.grid = grid
            DisplayColumns = New C1DisplayColumnCollection(grid)
        End Sub

        Public Property Caption As String
            Get
                Return grid.Titulo.Text
            End Get
            Set(ByVal value As String)
                grid.Titulo.Text = value
                grid.Titulo.Visible = value <> ""
            End Set
        End Property

        Public ReadOnly Property Rows As DataGridViewRowCollection
            Get
                Return grid.Vista.Rows
            End Get
        End Property
    End Class
End Namespace
