' Stand-in for DevExpress.Data.SelectionChangedEventArgs: a view's row selection changed.
Namespace DevExpress.Data
    Public Delegate Sub SelectionChangedEventHandler(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace
