' Stand-in for DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs: lets the program paint a day
' cell (Handled = True skips the default painting).
Namespace DevExpress.XtraEditors.Calendar
    Public Delegate Sub CustomDrawDayNumberCellEventHandler(ByVal sender As Object, ByVal e As CustomDrawDayNumberCellEventArgs)

    Public Class CustomDrawDayNumberCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property [Date] As Date
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Style As Utils.AppearanceObject
        Public Property Handled As Boolean

        Friend Sub New(ByVal fecha As Date, ByVal bounds As Rectangle, ByVal graphics As Graphics, ByVal style As Utils.AppearanceObject)
            Me.Date = fecha
            Me.Bounds = bounds
            Me.Graphics = graphics
            Me.Style = style
        End Sub
    End Class
End Namespace
