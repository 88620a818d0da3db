' Stand-in for C1.Win.C1TrueDBGrid.CancelEventArgs (BeforeRowColChange).
Namespace C1.Win.C1TrueDBGrid
    Public Class CancelEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Never checked in this stub; the library cancels the move.
        ''' </summary>
        Public Property Cancel As Boolean
    End Class
End Namespace
