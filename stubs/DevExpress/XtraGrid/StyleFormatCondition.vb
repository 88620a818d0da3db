' Stand-in for DevExpress.XtraGrid.StyleFormatCondition: paints the cells (or whole rows) whose value in
' Column meets Condition against Value1 (and Value2), or, for Expression, the rows that meet Expression (a
' criteria such as "[idTipCita] = 3 AND [Hecho] = True", in the syntax it shares with DataView.RowFilter).
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class StyleFormatCondition
        Public Property Condition As FormatConditionEnum
        Public Property Column As GridColumn
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property ApplyToRow As Boolean
        Public Property Expression As String = ""
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The tag argument is ignored in this stub, unlike DevExpress, which keeps it in the
        ''' condition's Tag property.
        ''' </summary>
        Public Sub New(ByVal condition As FormatConditionEnum, ByVal column As GridColumn, ByVal tag As Object, ByVal val1 As Object)
            Me.Condition = condition
            Me.Column = column
            Value1 = val1
        End Sub

        Private mFiltro As DataView    ' the rows of the view's table that meet Expression, kept by ADO.NET
        Private mFiltroTexto As String
        Private mFilas As HashSet(Of DataRow)

        Friend Function Cumple(ByVal vista As BaseView, ByVal fila As Integer) As Boolean
            If Condition = FormatConditionEnum.Expression Then Return CumpleExpresion(vista, fila)
            If Column Is Nothing Then Return False
            Dim valor As Object = vista.GetRowCellValue(fila, Column)
            Select Case Condition
                Case FormatConditionEnum.Equal : Return Comparar(valor, Value1) = 0
                Case FormatConditionEnum.NotEqual : Return Comparar(valor, Value1) <> 0
                Case FormatConditionEnum.Between : Return Comparar(valor, Value1) >= 0 AndAlso Comparar(valor, Value2) <= 0
                Case FormatConditionEnum.NotBetween : Return Comparar(valor, Value1) < 0 OrElse Comparar(valor, Value2) > 0
                Case FormatConditionEnum.Less : Return Comparar(valor, Value1) < 0
                Case FormatConditionEnum.Greater : Return Comparar(valor, Value1) > 0
                Case FormatConditionEnum.GreaterOrEqual : Return Comparar(valor, Value1) >= 0
                Case FormatConditionEnum.LessOrEqual : Return Comparar(valor, Value1) <= 0
            End Select
            Return False
        End Function

        Private Function CumpleExpresion(ByVal vista As BaseView, ByVal fila As Integer) As Boolean
            If Expression = "" OrElse Not vista.EsFilaValida(fila) Then Return False
            Dim tabla As DataTable = vista.Lista.Table
            If mFiltro Is Nothing OrElse mFiltro.Table IsNot tabla OrElse mFiltroTexto <> Expression Then
                ' DataView parses Expression, so a DevExpress criteria function it lacks, such as
                ' StartsWith or Contains, makes this constructor throw instead of being evaluated.
                mFiltro = New DataView(tabla, Expression, "", DataViewRowState.CurrentRows)
                mFiltroTexto = Expression
                mFilas = Nothing
                AddHandler mFiltro.ListChanged, Sub() mFilas = Nothing
            End If
            If mFilas Is Nothing Then mFilas = New HashSet(Of DataRow)(mFiltro.Cast(Of DataRowView).Select(Function(r) r.Row))
            Return mFilas.Contains(vista.Lista(fila).Row)
        End Function

        Private Shared Function Comparar(ByVal a As Object, ByVal b As Object) As Integer
            Dim nulaA As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim nulaB As Boolean = b Is Nothing OrElse IsDBNull(b)
            If nulaA OrElse nulaB Then Return If(nulaA = nulaB, 0, If(nulaA, -1, 1))
            Try
                If TypeOf a Is Boolean Then Return CBool(a).CompareTo(CBool(b))
                If TypeOf a Is Date Then Return CDate(a).CompareTo(CDate(b))
                If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
            Catch ex As InvalidCastException
            End Try
            Return String.Compare(a.ToString, b.ToString, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
End Namespace
