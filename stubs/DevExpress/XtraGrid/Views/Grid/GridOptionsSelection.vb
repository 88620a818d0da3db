' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsSelection.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsSelection
        Private ReadOnly mVista As GridView
        Private mMultiSelect As Boolean
        ''' <summary>
        ''' This GridView never reads these two, unlike DevExpress, which paints from them.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True

        Friend Sub New(ByVal vista As GridView)
            mVista = vista
        End Sub

        Public Property MultiSelect As Boolean
            Get
                Return mMultiSelect
            End Get
            Set(ByVal value As Boolean)
                mMultiSelect = value
                mVista.AplicarOpciones()
            End Set
        End Property
    End Class
End Namespace
