' Stand-in for DevExpress.XtraPivotGrid.PivotGridField: a field of the pivot, in one of its areas, with the
' summary it makes in the data area and the date grouping of its values.
Imports System.Globalization
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridField
        Private mArea As PivotArea = PivotArea.FilterArea
        Private mCaption As String = ""
        Private mGroupInterval As PivotGroupInterval
        Private mSummaryType As PivotSummaryType = PivotSummaryType.Sum
        Friend Pivot As PivotGridControl

        Public Property FieldName As String = ""
        Public Property AreaIndex As Integer
        Public ReadOnly Property CellFormat As New FormatInfo With {.AlCambiar = AddressOf Cambio}
        Public ReadOnly Property GrandTotalCellFormat As New FormatInfo With {.AlCambiar = AddressOf Cambio}
        ''' <summary>
        ''' Nothing here reads it, so unlike the real field it does not format total headers.
        ''' </summary>
        Public ReadOnly Property TotalValueFormat As New FormatInfo

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend here, while the real class has this constructor public.
        ''' </summary>
        Friend Sub New(ByVal fieldName As String, ByVal area As PivotArea)
            Me.FieldName = fieldName
            mArea = area
        End Sub

        Public Property Area As PivotArea
            Get
                Return mArea
            End Get
            Set(ByVal value As PivotArea)
                Dim otra As Boolean = value <> mArea
                mArea = value
                Cambio()
                If otra AndAlso Pivot IsNot Nothing Then Pivot.AreaCambiada(Me)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return If(mCaption = "", FieldName, mCaption)
            End Get
            Set(ByVal value As String)
                mCaption = value
                Cambio()
            End Set
        End Property

        Public Property GroupInterval As PivotGroupInterval
            Get
                Return mGroupInterval
            End Get
            Set(ByVal value As PivotGroupInterval)
                mGroupInterval = value
                Cambio()
            End Set
        End Property

        Public Property SummaryType As PivotSummaryType
            Get
                Return mSummaryType
            End Get
            Set(ByVal value As PivotSummaryType)
                mSummaryType = value
                Cambio()
            End Set
        End Property

        Private Sub Cambio()
            If Pivot IsNot Nothing Then Pivot.Recalcular()
        End Sub

        ' The value a row gives this field, grouped by GroupInterval when it is a date.
        Friend Function Valor(ByVal fila As DataRowView) As Object
            If Not fila.DataView.Table.Columns.Contains(FieldName) Then Return Nothing
            Dim v As Object = fila(FieldName)
            If Not TypeOf v Is Date Then Return v
            Dim d As Date = CDate(v)
            Dim cal As Calendar = CultureInfo.CurrentCulture.Calendar
            Select Case mGroupInterval
                Case PivotGroupInterval.Date : Return d.Date
                Case PivotGroupInterval.DateDay : Return d.Day
                Case PivotGroupInterval.DateDayOfWeek : Return d.DayOfWeek
                Case PivotGroupInterval.DateDayOfYear : Return d.DayOfYear
                Case PivotGroupInterval.DateWeekOfMonth : Return (d.Day - 1) \ 7 + 1
                Case PivotGroupInterval.DateWeekOfYear : Return cal.GetWeekOfYear(d, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
                Case PivotGroupInterval.DateMonth : Return d.Month
                Case PivotGroupInterval.DateQuarter : Return (d.Month - 1) \ 3 + 1
                Case PivotGroupInterval.DateYear : Return d.Year
            End Select
            Return v
        End Function

        Friend Function Texto(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If mGroupInterval = PivotGroupInterval.DateMonth Then Return CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(v))
            If mGroupInterval = PivotGroupInterval.DateDayOfWeek Then Return CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(CType(v, DayOfWeek))
            Return New FormatInfo().Formatear(v)
        End Function
    End Class
End Namespace
