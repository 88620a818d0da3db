' Stand-in for C1.Win.C1TrueDBGrid.C1DisplayColumn: how a split shows one column (visible, width, frozen,
' styles).
Namespace C1.Win.C1TrueDBGrid
    ''' <summary>
    ''' Reads and writes Visible, Width and Frozen straight on the backing grid column, so unlike
    ''' C1TrueDBGrid they are not kept per split.
    ''' </summary>
    Public Class C1DisplayColumn
        Public ReadOnly Property DataColumn As C1DataColumn
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property HeadingStyle As New Style
        Public Property Merge As ColumnMergeEnum

        Friend Sub New(ByVal column As C1DataColumn)
            DataColumn = column
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return DataColumn.Caption
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return DataColumn.Columna.Visible
            End Get
            Set(ByVal value As Boolean)
                DataColumn.Columna.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return DataColumn.Columna.Width
            End Get
            Set(ByVal value As Integer)
                DataColumn.Columna.Width = value
            End Set
        End Property

        Public Property Frozen As Boolean
            Get
                Return DataColumn.Columna.Frozen
            End Get
            Set(ByVal value As Boolean)
                DataColumn.Columna.Frozen = value
            End Set
        End Property

        Public Sub AutoSize()
            If DataColumn.Columna.DataGridView IsNot Nothing Then DataColumn.Columna.DataGridView.AutoResizeColumn(DataColumn.Columna.Index)
        End Sub
    End Class
End Namespace
