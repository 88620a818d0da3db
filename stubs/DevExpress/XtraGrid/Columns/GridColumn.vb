' Stand-in for DevExpress.XtraGrid.Columns.GridColumn: one column of a view (field, caption, visibility and
' position among the visible columns, width, display format, editor, filter).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Private mCaption As String = ""
        Private mWidth As Integer = 75
        Private mIndiceVisible As Integer = -1
        Private mColumnEdit As XtraEditors.Repository.RepositoryItem
        Private mFiltro As New ColumnFilterInfo
        Friend Vista As BaseView

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property ToolTip As String = ""
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public ReadOnly Property DisplayFormat As New Utils.FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                Cambio()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                Cambio()
            End Set
        End Property

        Friend Sub AnchoDesdePantalla(ByVal ancho As Integer)
            mWidth = ancho
        End Sub

        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
            Get
                Return mColumnEdit
            End Get
            Set(ByVal value As XtraEditors.Repository.RepositoryItem)
                mColumnEdit = value
                Cambio()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                If Vista Is Nothing Then Return mIndiceVisible
                Return Vista.Visibles.IndexOf(Me)
            End Get
            Set(ByVal value As Integer)
                If Vista Is Nothing Then
                    mIndiceVisible = value
                    Return
                End If
                Vista.Visibles.Remove(Me)
                If value >= 0 Then Vista.Visibles.Insert(Math.Min(value, Vista.Visibles.Count), Me)
                Cambio()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return VisibleIndex >= 0
            End Get
            Set(ByVal value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(value, If(Vista Is Nothing, Integer.MaxValue, Vista.Visibles.Count), -1)
            End Set
        End Property

        Public Property AbsoluteIndex As Integer
            Get
                If Vista Is Nothing Then Return -1
                Return Vista.Columns.IndexOf(Me)
            End Get
            Set(ByVal value As Integer)
                If Vista IsNot Nothing Then Vista.Columns.Mover(Me, value)
            End Set
        End Property

        Public ReadOnly Property ColumnType As Type
            Get
                If Vista IsNot Nothing AndAlso Vista.Lista IsNot Nothing AndAlso Vista.Lista.Table.Columns.Contains(FieldName) Then
                    Return Vista.Lista.Table.Columns(FieldName).DataType
                End If
                Return GetType(Object)
            End Get
        End Property

        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return mFiltro
            End Get
            Set(ByVal value As ColumnFilterInfo)
                mFiltro = If(value, New ColumnFilterInfo)
                If Vista IsNot Nothing Then Vista.AplicarFiltros()
            End Set
        End Property

        Public Sub ClearFilter()
            FilterInfo = Nothing
        End Sub

        ''' <summary>
        ''' This measures the caption and at most the first 500 rows in Control.DefaultFont, plus 16
        ''' pixels, whereas DevExpress measures with the view's appearance fonts and its own row
        ''' limit.
        ''' </summary>
        Public Sub BestFit()
            Dim fuente As Font = Control.DefaultFont
            Dim ancho As Integer = TextRenderer.MeasureText(mCaption, fuente).Width
            If Vista IsNot Nothing Then
                For fila As Integer = 0 To Math.Min(Vista.RowCount, 500) - 1
                    ancho = Math.Max(ancho, TextRenderer.MeasureText(Vista.TextoCelda(fila, Me), fuente).Width)
                Next
            End If
            Width = ancho + 16
        End Sub

        Friend Sub Unir(ByVal vista As BaseView)
            Me.Vista = vista
            If vista IsNot Nothing AndAlso mIndiceVisible >= 0 Then
                vista.Visibles.Insert(Math.Min(mIndiceVisible, vista.Visibles.Count), Me)
            End If
        End Sub

        Friend Sub Separar()
            mIndiceVisible = VisibleIndex
            If Vista IsNot Nothing Then Vista.Visibles.Remove(Me)
            Vista = Nothing
        End Sub

        Private Sub Cambio()
            If Vista IsNot Nothing AndAlso Not Vista.Iniciando Then Vista.Refrescar()
        End Sub
    End Class
End Namespace
