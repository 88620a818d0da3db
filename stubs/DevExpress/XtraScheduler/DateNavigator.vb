' Stand-in for DevExpress.XtraScheduler.DateNavigator: as many months as fit, with arrows to move them; a click
' on a day selects it and raises EditDateModified when pressed (after MouseDown) and again when released (the
' selection is finished); each day cell can be painted by CustomDrawDayNumberCell.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors.Calendar

Namespace DevExpress.XtraScheduler
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize

        Private Const AnchoDia As Integer = 30, AltoDia As Integer = 22, AnchoMes As Integer = 7 * AnchoDia + 16, AltoMes As Integer = 8 * AltoDia + 12
        Private mPrimerMes As Date = Date.Today.AddDays(1 - Date.Today.Day)
        Private mFecha As Date = Date.Today

        Public ReadOnly Property Selection As New List(Of Date) From {Date.Today}
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Stored but never read in this stub, so each click replaces Selection with the one
        ''' clicked date; in DevExpress, setting this to True lets the user select several dates.
        ''' </summary>
        Public Property Multiselect As Boolean
        ''' <summary>
        ''' Stored but never read in this stub, so no week numbers are drawn; the DevExpress
        ''' DateNavigator shows them beside each week when this is True.
        ''' </summary>
        Public Property ShowWeekNumbers As Boolean
        Public Property View As XtraEditors.Controls.DateEditCalendarViewType

        Public Event CustomDrawDayNumberCell As CustomDrawDayNumberCellEventHandler
        Public Event EditDateModified As EventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            Size = New Size(AnchoMes, AltoMes)
        End Sub

        Public Property DateTime As Date
            Get
                Return mFecha
            End Get
            Set(ByVal value As Date)
                mFecha = value
                mPrimerMes = value.Date.AddDays(1 - value.Day)
                Selection.Clear()
                Selection.Add(value.Date)
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property Columnas As Integer
            Get
                Return Math.Max(1, Width \ AnchoMes)
            End Get
        End Property

        Private ReadOnly Property Meses As Integer
            Get
                Return Columnas * Math.Max(1, Height \ AltoMes)
            End Get
        End Property

        Private Function ZonaMes(ByVal i As Integer) As Rectangle
            Return New Rectangle((i Mod Columnas) * AnchoMes + 8, (i \ Columnas) * AltoMes + 4, 7 * AnchoDia, 8 * AltoDia)
        End Function

        ' The days of the i-th month shown, with their cells.
        Private Iterator Function Dias(ByVal i As Integer) As IEnumerable(Of KeyValuePair(Of Date, Rectangle))
            Dim zona As Rectangle = ZonaMes(i)
            Dim primero As Date = mPrimerMes.AddMonths(i)
            Dim desfase As Integer = (7 + primero.DayOfWeek - CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek) Mod 7
            For d As Integer = 0 To Date.DaysInMonth(primero.Year, primero.Month) - 1
                Dim p As Integer = desfase + d
                Yield New KeyValuePair(Of Date, Rectangle)(primero.AddDays(d), New Rectangle(zona.X + (p Mod 7) * AnchoDia, zona.Y + (2 + p \ 7) * AltoDia, AnchoDia, AltoDia))
            Next
        End Function

        Public Function GetHitInfo(ByVal punto As Point) As CalendarHitInfo
            For i As Integer = 0 To Meses - 1
                For Each dia As KeyValuePair(Of Date, Rectangle) In Dias(i)
                    If dia.Value.Contains(punto) Then Return New CalendarHitInfo(CalendarHitInfoType.Day, dia.Key)
                Next
            Next
            Return New CalendarHitInfo(CalendarHitInfoType.Unknown, Date.MinValue)
        End Function

        Private mPulsado As Boolean

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim info As CalendarHitInfo = GetHitInfo(e.Location)
            mPulsado = info.InfoType = CalendarHitInfoType.Day
            If mPulsado Then
                mFecha = info.HitDate
                Selection.Clear()
                Selection.Add(info.HitDate)
                RaiseEvent EditDateModified(Me, EventArgs.Empty)
            ElseIf e.Y < ZonaMes(0).Y + AltoDia Then
                mPrimerMes = mPrimerMes.AddMonths(If(e.X < Width \ 2, -1, 1))
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If mPulsado Then RaiseEvent EditDateModified(Me, EventArgs.Empty)
            mPulsado = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim formato As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            Dim centrado As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Using negrita As New Font(Font, FontStyle.Bold)
                For i As Integer = 0 To Meses - 1
                    Dim zona As Rectangle = ZonaMes(i)
                    Dim mes As Date = mPrimerMes.AddMonths(i)
                    Dim cabecera As New Rectangle(zona.X, zona.Y, zona.Width, AltoDia)
                    e.Graphics.FillRectangle(Brushes.LightSteelBlue, cabecera)
                    Dim titulo As String = formato.GetMonthName(mes.Month) & " " & mes.Year
                    If i = 0 Then titulo = "◄   " & titulo
                    If i = Columnas - 1 Then titulo &= "   ►"
                    e.Graphics.DrawString(titulo, negrita, Brushes.Black, cabecera, centrado)
                    For d As Integer = 0 To 6
                        Dim nombre As String = formato.GetShortestDayName(CType((d + formato.FirstDayOfWeek) Mod 7, DayOfWeek))
                        e.Graphics.DrawString(nombre, Font, Brushes.Gray, New Rectangle(zona.X + d * AnchoDia, zona.Y + AltoDia, AnchoDia, AltoDia), centrado)
                    Next
                    For Each dia As KeyValuePair(Of Date, Rectangle) In Dias(i)
                        Dim args As New CustomDrawDayNumberCellEventArgs(dia.Key, dia.Value, e.Graphics, New Utils.AppearanceObject With {.Font = Font})
                        RaiseEvent CustomDrawDayNumberCell(Me, args)
                        If args.Handled Then Continue For
                        Dim elegido As Boolean = Selection.Contains(dia.Key)
                        If elegido Then e.Graphics.FillRectangle(SystemBrushes.Highlight, dia.Value)
                        e.Graphics.DrawString(dia.Key.Day.ToString, Font, If(elegido, SystemBrushes.HighlightText, Brushes.Black), dia.Value, centrado)
                    Next
                Next
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
