' Stand-in for DevExpress.XtraEditors.Calendar.CalendarHitInfoType: what is under a point of a calendar.
Namespace DevExpress.XtraEditors.Calendar
    Public Enum CalendarHitInfoType
        Unknown
        Day
    End Enum
End Namespace
