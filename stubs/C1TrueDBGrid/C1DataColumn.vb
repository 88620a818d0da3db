' Stand-in for C1.Win.C1TrueDBGrid.C1DataColumn: one field of the grid's data source, with the value and
' text of any row, its caption, format and filter.
Namespace C1.Win.C1TrueDBGrid
    Public Class C1DataColumn
        Private _caption As String = ""
        Private _dataField As String = ""
        Private _filterText As String = ""
        Friend Grid As C1TrueDBGrid
        Friend Columna As DataGridViewColumn

        Public Property DataType As Type = GetType(String)
        Public Property NumberFormat As String = ""
        Public Property FilterEscape As String = ""
        Public Property FooterText As String = ""
        Public Property Aggregate As AggregateEnum
        Public ReadOnly Property ValueItems As New ValueItems

        Public Sub New()
        End Sub

        Friend Sub New(ByVal caption As String, ByVal dataField As String, ByVal dataType As Type)
            _caption = caption
            _dataField = dataField
            Me.DataType = dataType
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If Columna IsNot Nothing Then Columna.HeaderText = value
            End Set
        End Property

        Public Property DataField As String
            Get
                Return _dataField
            End Get
            Set(ByVal value As String)
                _dataField = value
                If Columna IsNot Nothing Then Columna.DataPropertyName = value
            End Set
        End Property

        Public Property FilterText As String
            Get
                Return _filterText
            End Get
            Set(ByVal value As String)
                _filterText = If(value, "")
                If Grid IsNot Nothing Then Grid.AplicarFiltro()
            End Set
        End Property

        Public Function CellValue(ByVal row As Integer) As Object
            If Grid Is Nothing Then Return Nothing
            Return Grid.ValorCelda(row, _dataField)
        End Function

        Public Function CellText(ByVal row As Integer) As String
            Return Formatear(CellValue(row))
        End Function

        Public ReadOnly Property Value As Object
            Get
                If Grid Is Nothing Then Return Nothing
                Return CellValue(Grid.Row)
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                If Grid Is Nothing Then Return ""
                Return CellText(Grid.Row)
            End Get
        End Property

        Friend Function Formatear(ByVal valor As Object) As String
            If valor Is Nothing OrElse valor Is DBNull.Value Then Return ""
            ' This stub passes NumberFormat straight to IFormattable.ToString. The C1 grid also
            ' accepts named formats such as "Currency" or "FormatText Event", and those are not
            ' interpreted here as the grid would interpret them.
            If NumberFormat <> "" AndAlso TypeOf valor Is IFormattable Then Return CType(valor, IFormattable).ToString(NumberFormat, Nothing)
            Return valor.ToString()
        End Function
    End Class
End Namespace
