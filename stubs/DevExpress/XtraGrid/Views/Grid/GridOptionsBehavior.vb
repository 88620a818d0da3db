' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsBehavior
        Private ReadOnly mVista As GridView
        Private mEditable As Boolean = True
        Public Property AllowIncrementalSearch As Boolean

        Friend Sub New(ByVal vista As GridView)
            mVista = vista
        End Sub

        Public Property Editable As Boolean
            Get
                Return mEditable
            End Get
            Set(ByVal value As Boolean)
                mEditable = value
                mVista.AplicarOpciones()
            End Set
        End Property
    End Class
End Namespace
