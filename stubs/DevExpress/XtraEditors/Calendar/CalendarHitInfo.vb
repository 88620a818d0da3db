' Stand-in for DevExpress.XtraEditors.Calendar.CalendarHitInfo: the result of a calendar's GetHitInfo.
Namespace DevExpress.XtraEditors.Calendar
    Public Class CalendarHitInfo
        Public ReadOnly Property InfoType As CalendarHitInfoType
        Public ReadOnly Property HitDate As Date

        Friend Sub New(ByVal infoType As CalendarHitInfoType, ByVal hitDate As Date)
            Me.InfoType = infoType
            Me.HitDate = hitDate
        End Sub
    End Class
End Namespace
