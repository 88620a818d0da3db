' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsView: what a GridView shows.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsView
        Private ReadOnly mVista As GridView
        Private mColumnAutoWidth As Boolean = True
        Private mEnableAppearanceEvenRow As Boolean
        Private mShowHorzLines As Boolean = True
        Private mShowVertLines As Boolean = True
        Private mShowIndicator As Boolean = True
        Private mShowColumnHeaders As Boolean = True
        Private mNewItemRowPosition As NewItemRowPosition

        ''' <summary>
        ''' This GridView does not read these, so nothing here draws a group panel, footer, detail
        ''' buttons or preview, unlike DevExpress.
        ''' </summary>
        Public Property GroupDrawMode As GroupDrawMode
        Public Property RowAutoHeight As Boolean
        ''' <summary>
        ''' This GridView reads ShowAutoFilterRow only on its next refresh, unlike DevExpress, which
        ''' shows the row at once.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowPreviewLines As Boolean = True

        Friend Sub New(ByVal vista As GridView)
            mVista = vista
        End Sub

        Public Property ColumnAutoWidth As Boolean
            Get
                Return mColumnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                mColumnAutoWidth = value
                mVista.AplicarOpciones()
            End Set
        End Property

        Public Property EnableAppearanceEvenRow As Boolean
            Get
                Return mEnableAppearanceEvenRow
            End Get
            Set(ByVal value As Boolean)
                mEnableAppearanceEvenRow = value
                mVista.AplicarOpciones()
            End Set
        End Property

        Public Property ShowHorzLines As Boolean
            Get
                Return mShowHorzLines
            End Get
            Set(ByVal value As Boolean)
                mShowHorzLines = value
                mVista.AplicarOpciones()
            End Set
        End Property

        Public Property ShowVertLines As Boolean
            Get
                Return mShowVertLines
            End Get
            Set(ByVal value As Boolean)
                mShowVertLines = value
                mVista.AplicarOpciones()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return mShowIndicator
            End Get
            Set(ByVal value As Boolean)
                mShowIndicator = value
                mVista.AplicarOpciones()
            End Set
        End Property

        Public Property ShowColumnHeaders As Boolean
            Get
                Return mShowColumnHeaders
            End Get
            Set(ByVal value As Boolean)
                mShowColumnHeaders = value
                mVista.AplicarOpciones()
            End Set
        End Property

        ''' <summary>
        ''' A value other than None only lets Down on the last row append a data row; no new item
        ''' row is drawn, unlike DevExpress.
        ''' </summary>
        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return mNewItemRowPosition
            End Get
            Set(ByVal value As NewItemRowPosition)
                mNewItemRowPosition = value
                mVista.AplicarOpciones()
            End Set
        End Property
    End Class
End Namespace
