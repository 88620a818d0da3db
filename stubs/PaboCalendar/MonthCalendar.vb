' Stand-in for Pabo.Calendar.MonthCalendar: a month view drawn on a control. It shows the active month
' (the arrows in the header move it and raise MonthChanged), the marked days of Dates in their colours and
' the selected day, and raises DayClick for the day clicked. A click with SelectButton also selects it.
' Days outside MinDate..MaxDate are greyed and take no click or selection; any month may be shown. With
' Header.YearSelectors the outer arrows of the header («, ») move a year.
Imports System.Globalization

Namespace Pabo.Calendar
    Public Class MonthCalendar
        Inherits Control

        Public ReadOnly Property ActiveMonth As ActiveMonth
        Public ReadOnly Property Dates As New DateItemCollection
        Public ReadOnly Property SelectedDates As New List(Of Date)
        Public ReadOnly Property Header As New Apariencia
        Public ReadOnly Property Footer As New Apariencia
        Public ReadOnly Property Weekdays As New Apariencia
        Public ReadOnly Property Weeknumbers As New Apariencia
        Public ReadOnly Property Month As New MonthProperties
        Public Property BorderColor As Color
        Public Property BorderStyle As ButtonBorderStyle
        Public Property Culture As CultureInfo = CultureInfo.CurrentCulture
        Public Property ExtendedSelectionKey As mcExtendedSelectionKey
        ' As Visual Basic counts: 1 = Sunday, 2 = Monday.
        Public Property FirstDayOfWeek As Integer = 2
        Public Property ImageList As ImageList
        Public Property MaxDate As Date = Date.MaxValue
        Public Property MinDate As Date = Date.MinValue
        Public Property SelectButton As MouseButtons = MouseButtons.Left
        Public Property SelectTrailingDates As Boolean = True
        ''' <summary>
        ''' SelectionMode, ExtendedSelectionKey and SelectTrailingDates are kept but never read
        ''' here: a click with SelectButton always replaces the selection with that one day,
        ''' trailing or not, whereas Pabo.Calendar selects according to these settings.
        ''' </summary>
        Public Property SelectionMode As mcSelectionMode = mcSelectionMode.One
        Public Property TodayColor As Color

        Public Event DayClick(ByVal sender As Object, ByVal e As DayClickEventArgs)
        Public Event MonthChanged(ByVal sender As Object, ByVal e As MonthChangedEventArgs)

        Public Sub New()
            ActiveMonth = New ActiveMonth(Me)
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Friend Sub MesCambiado()
            Invalidate()
            RaiseEvent MonthChanged(Me, New MonthChangedEventArgs(ActiveMonth.Month, ActiveMonth.Year))
        End Sub

        Public Sub SelectDate(ByVal fecha As Date)
            If Not EnRango(fecha) Then Return
            SelectedDates.Clear()
            SelectedDates.Add(fecha.Date)
            Invalidate()
        End Sub

        Friend Function EnRango(ByVal fecha As Date) As Boolean
            Return fecha.Date >= MinDate.Date AndAlso fecha.Date <= MaxDate.Date
        End Function

        Private Function PrimerDia() As Date
            Dim primero As New Date(ActiveMonth.Year, ActiveMonth.Month, 1)
            Return primero.AddDays(-((primero.DayOfWeek - (FirstDayOfWeek - 1) + 7) Mod 7))
        End Function

        Private ReadOnly Property AltoFila As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        ' The width of an arrow's cell in the header.
        Private ReadOnly Property AnchoFlecha As Integer
            Get
                Return TextRenderer.MeasureText("«", If(Header.Font, Font)).Width
            End Get
        End Property

        Private Sub Flecha(ByVal g As Graphics, ByVal texto As String, ByVal x As Integer)
            TextRenderer.DrawText(g, texto, If(Header.Font, Font), New Rectangle(x, 0, AnchoFlecha, AltoFila), O(Header.TextColor, Color.White), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Private Function Celda(ByVal fila As Integer, ByVal col As Integer) As Rectangle
            Dim ancho As Double = ClientSize.Width / 7
            Dim alto As Double = (ClientSize.Height - 2 * AltoFila) / 6
            Return New Rectangle(CInt(col * ancho), CInt(2 * AltoFila + fila * alto), CInt(ancho), CInt(alto))
        End Function

        Private Shared Function O(ByVal color As Color, ByVal otro As Color) As Color
            Return If(color.IsEmpty, otro, color)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(O(BackColor, Color.White))
            Dim cabecera As New Rectangle(0, 0, ClientSize.Width, AltoFila)
            Using b As New SolidBrush(O(Header.BackColor1, SystemColors.ActiveCaption))
                g.FillRectangle(b, cabecera)
            End Using
            Dim fuente As Font = If(Header.Font, Font)
            Dim titulo As String = Culture.DateTimeFormat.GetMonthName(ActiveMonth.Month) & " " & ActiveMonth.Year
            TextRenderer.DrawText(g, titulo, fuente, cabecera, O(Header.TextColor, Color.White), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            ' Each arrow in its own cell at the edges, where OnMouseClick gives it its step.
            Dim mes As Integer = If(Header.YearSelectors, AnchoFlecha, 0)
            Flecha(g, "<", mes)
            Flecha(g, ">", ClientSize.Width - mes - AnchoFlecha)
            If Header.YearSelectors Then Flecha(g, "«", 0) : Flecha(g, "»", ClientSize.Width - AnchoFlecha)
            For c As Integer = 0 To 6
                Dim r As Rectangle = Celda(0, c)
                r.Y = AltoFila
                r.Height = AltoFila
                Dim nombre As String = Culture.DateTimeFormat.GetShortestDayName(CType((FirstDayOfWeek - 1 + c) Mod 7, DayOfWeek))
                TextRenderer.DrawText(g, nombre, If(Weekdays.Font, Font), r, O(Weekdays.TextColor, ForeColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            Dim dia As Date = PrimerDia()
            For f As Integer = 0 To 5
                For c As Integer = 0 To 6
                    Dim r As Rectangle = Celda(f, c)
                    Dim delMes As Boolean = dia.Month = ActiveMonth.Month
                    Dim fondo As Color = Month.Colors.Days.BackColor1
                    If Not delMes Then
                        fondo = Month.Colors.Trailing.BackColor1
                    ElseIf dia.DayOfWeek = DayOfWeek.Saturday OrElse dia.DayOfWeek = DayOfWeek.Sunday Then
                        fondo = Month.Colors.Weekend.BackColor1
                    End If
                    Dim texto As Color = If(delMes AndAlso EnRango(dia), ForeColor, Color.Gray)
                    Dim i As Integer = Dates.IndexOf(dia)
                    If i >= 0 AndAlso EnRango(dia) Then
                        fondo = O(Dates(i).BackColor1, fondo)
                        texto = O(Dates(i).DateColor, texto)
                    End If
                    If Not fondo.IsEmpty Then
                        Using b As New SolidBrush(fondo)
                            g.FillRectangle(b, r)
                        End Using
                    End If
                    TextRenderer.DrawText(g, dia.Day.ToString, If(Month.DateFont, Font), r, texto, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                    If SelectedDates.Contains(dia) Then
                        Using p As New Pen(O(Month.Colors.Selected.Border, SystemColors.Highlight), 2)
                            g.DrawRectangle(p, r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3)
                        End Using
                    End If
                    dia = dia.AddDays(1)
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Y < AltoFila Then
                Dim paso As Integer = 0
                If e.X < ClientSize.Width \ 4 Then paso = -1
                If e.X > ClientSize.Width * 3 \ 4 Then paso = 1
                If Header.YearSelectors AndAlso (e.X < AnchoFlecha OrElse e.X >= ClientSize.Width - AnchoFlecha) Then paso *= 12
                If paso = 0 Then Return
                Dim nuevo As Date = New Date(ActiveMonth.Year, ActiveMonth.Month, 1).AddMonths(paso)
                ActiveMonth.Poner(nuevo.Month, nuevo.Year)
                Return
            End If
            If e.Y < 2 * AltoFila Then Return
            For f As Integer = 0 To 5
                For c As Integer = 0 To 6
                    If Not Celda(f, c).Contains(e.Location) Then Continue For
                    Dim dia As Date = PrimerDia().AddDays(f * 7 + c)
                    If Not EnRango(dia) Then Return
                    If e.Button = SelectButton Then SelectDate(dia)
                    RaiseEvent DayClick(Me, New DayClickEventArgs(dia))
                    Return
                Next
            Next
        End Sub
    End Class
End Namespace
