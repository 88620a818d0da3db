' Stand-in for Pabo.Calendar ActiveMonth: the month shown. Changing it redraws the calendar and raises
' MonthChanged.
Namespace Pabo.Calendar
    Public Class ActiveMonth
        Private ReadOnly calendario As MonthCalendar
        Private _month As Integer = Date.Today.Month
        Private _year As Integer = Date.Today.Year

        Friend Sub New(ByVal calendario As MonthCalendar)
            Me.calendario = calendario
        End Sub

        Public Property Month As Integer
            Get
                Return _month
            End Get
            Set(ByVal value As Integer)
                If value = _month Then Return
                _month = value
                calendario.MesCambiado()
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return _year
            End Get
            Set(ByVal value As Integer)
                If value = _year Then Return
                _year = value
                calendario.MesCambiado()
            End Set
        End Property

        Friend Sub Poner(ByVal mes As Integer, ByVal anio As Integer)
            If mes = _month AndAlso anio = _year Then Return
            _month = mes
            _year = anio
            calendario.MesCambiado()
        End Sub
    End Class
End Namespace
