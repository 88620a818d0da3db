' Stand-in for DevExpress.XtraGrid.Views.Base.BaseView (with what ColumnView adds): the rows of its GridControl,
' a row handle being the row's index in the view; the focused row, the columns, cell values and the layout.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private mGrid As GridControl
        Private mFoco As Integer = GridControl.InvalidRowHandle
        Private mCambiosFoco As Integer
        Friend ReadOnly Visibles As New List(Of GridColumn)
        Friend Iniciando As Boolean

        Public Property Name As String = ""
        Public ReadOnly Property Columns As GridColumnCollection

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Friend MustOverride ReadOnly Property Pantalla As Control

        Friend Overridable Sub Refrescar()
        End Sub

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(ByVal value As GridControl)
                If mGrid Is value Then Return
                mGrid = value
                If value IsNot Nothing AndAlso Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
            End Set
        End Property

        Friend ReadOnly Property Lista As DataView
            Get
                Return If(mGrid Is Nothing, Nothing, mGrid.Lista)
            End Get
        End Property

        Public ReadOnly Property DataSource As Object
            Get
                Return If(mGrid Is Nothing, Nothing, mGrid.DataSource)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Lista Is Nothing, 0, Lista.Count)
            End Get
        End Property

        Friend Function EsFilaValida(ByVal handle As Integer) As Boolean
            Return handle >= 0 AndAlso handle < RowCount
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Return mFoco
            End Get
            Set(ByVal value As Integer)
                ' Only handles from 0 to RowCount - 1 are accepted in this stub, so group rows and
                ' the new item row cannot be focused, as they can in DevExpress.
                If value = mFoco OrElse Not EsFilaValida(value) Then Return
                CambiarFoco(value, False)
            End Set
        End Property

        Friend Overridable Sub CambiarFoco(ByVal nuevo As Integer, ByVal desdePantalla As Boolean)
            mFoco = nuevo
            mCambiosFoco += 1
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(nuevo))
        End Sub

        Friend Sub EnlazarDatos()
            If Columns.Count = 0 Then CrearColumnas()
            AplicarFiltros()
            Dim anterior As Integer = mFoco
            Dim cambios As Integer = mCambiosFoco
            mFoco = GridControl.InvalidRowHandle
            Refrescar()
            If mCambiosFoco = cambios Then mFoco = anterior
            Dim nuevo As Integer = If(RowCount > 0, 0, GridControl.InvalidRowHandle)
            If mFoco <> nuevo OrElse (mCambiosFoco = cambios AndAlso EsFilaValida(nuevo)) Then CambiarFoco(nuevo, False)
        End Sub

        Friend Overridable Sub ListaCambiada()
            If mFoco >= RowCount AndAlso mFoco <> GridControl.InvalidRowHandle Then CambiarFoco(If(RowCount > 0, RowCount - 1, GridControl.InvalidRowHandle), False)
        End Sub

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If Not EsFilaValida(rowHandle) Then Return Nothing
            Return Lista(rowHandle)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            If Not EsFilaValida(rowHandle) OrElse Not Lista.Table.Columns.Contains(fieldName) Then Return Nothing
            Return Lista(rowHandle)(fieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(mFoco, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As GridColumn) As Object
            Return GetRowCellValue(mFoco, column)
        End Function

        Friend Function TextoCelda(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            Return column.DisplayFormat.Formatear(GetRowCellValue(rowHandle, column))
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            If Not EsFilaValida(rowHandle) OrElse Not Lista.Table.Columns.Contains(fieldName) Then Return
            Dim columna As DataColumn = Lista.Table.Columns(fieldName)
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso columna.DataType IsNot GetType(String)) Then
                value = DBNull.Value
            End If
            Lista(rowHandle)(fieldName) = value
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, Columns(fieldName), value))
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If column IsNot Nothing Then SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Protected Sub LanzarCellValueChanged(ByVal e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            If EsFilaValida(rowHandle) Then Lista(rowHandle).Delete()
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveNext()
            FocusedRowHandle = mFoco + 1
        End Sub

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return New List(Of GridColumn)(Visibles)
            End Get
        End Property

        Public Sub PopulateColumns()
            Columns.Clear()
            CrearColumnas()
            Refrescar()
        End Sub

        Private Sub CrearColumnas()
            If Lista Is Nothing Then Return
            Dim previo As Boolean = Iniciando
            Iniciando = True
            For Each dc As DataColumn In Lista.Table.Columns
                Dim col As New GridColumn
                col.FieldName = dc.ColumnName
                col.Name = "col" & dc.ColumnName
                col.Caption = dc.Caption
                col.Visible = True
                Columns.Add(col)
            Next
            Iniciando = previo
        End Sub

        Friend Sub AplicarFiltros()
            If Lista Is Nothing OrElse mGrid.VistaPrincipal IsNot Me Then Return
            Dim filtros As New List(Of String)
            For Each col As GridColumn In Columns
                If col.FilterInfo.FilterString <> "" Then filtros.Add("(" & col.FilterInfo.FilterString & ")")
            Next
            Dim filtro As String = String.Join(" AND ", filtros)
            If Lista.RowFilter <> filtro Then Lista.RowFilter = filtro
        End Sub

        Public Sub RefreshData()
            Refrescar()
            ListaCambiada()
        End Sub

        ''' <summary>
        ''' updateEditorValue is ignored and the whole display is rebuilt in this stub, unlike
        ''' DevExpress, where RefreshEditor only updates the open in-place editor.
        ''' </summary>
        Public Sub RefreshEditor(ByVal updateEditorValue As Boolean)
            Refrescar()
        End Sub

        ''' <summary>
        ''' Only each column's Name, FieldName, Caption, VisibleIndex and Width are written, in this
        ''' stub's own element names; DevExpress also stores sorting, grouping, filters and view
        ''' options in its own XML layout.
        ''' </summary>
        Public Sub SaveLayoutToXml(ByVal ruta As String)
            Dim xml As New XElement("Vista")
            For Each col As GridColumn In Columns
                xml.Add(New XElement("Columna", New XAttribute("Name", col.Name), New XAttribute("FieldName", col.FieldName),
                    New XAttribute("Caption", col.Caption), New XAttribute("VisibleIndex", col.VisibleIndex), New XAttribute("Width", col.Width)))
            Next
            xml.Save(ruta)
        End Sub

        ''' <summary>
        ''' The layout options are ignored in this stub, unlike DevExpress, where they choose which
        ''' parts of the layout are restored.
        ''' </summary>
        Public Sub RestoreLayoutFromXml(ByVal ruta As String, ByVal opciones As Utils.OptionsLayoutBase)
            RestoreLayoutFromXml(ruta)
        End Sub

        Public Sub RestoreLayoutFromXml(ByVal ruta As String)
            Dim xml As XElement = XElement.Parse(IO.File.ReadAllText(ruta).TrimEnd(ChrW(0)))
            Iniciando = True
            Visibles.Clear()
            Dim orden As New List(Of KeyValuePair(Of Integer, GridColumn))
            For Each nodo As XElement In xml.Elements("Columna")
                Dim col As GridColumn = Columns.PorNombre(nodo.@Name)
                If col Is Nothing Then col = Columns(nodo.@FieldName)
                If col Is Nothing Then
                    col = New GridColumn
                    col.Name = nodo.@Name
                    col.FieldName = nodo.@FieldName
                    Columns.Add(col)
                End If
                col.Caption = nodo.@Caption
                col.Width = CInt(nodo.@Width)
                If CInt(nodo.@VisibleIndex) >= 0 Then orden.Add(New KeyValuePair(Of Integer, GridColumn)(CInt(nodo.@VisibleIndex), col))
            Next
            orden.Sort(Function(a, b) a.Key.CompareTo(b.Key))
            For Each par As KeyValuePair(Of Integer, GridColumn) In orden
                If Not Visibles.Contains(par.Value) Then Visibles.Add(par.Value)
            Next
            Iniciando = False
            Refrescar()
        End Sub

        Friend Function Exportador() As XtraPrinting.Exportador
            Dim filas As New List(Of String())
            For fila As Integer = 0 To RowCount - 1
                Dim textos As New List(Of String)
                For Each col As GridColumn In Visibles
                    textos.Add(TextoCelda(fila, col))
                Next
                filas.Add(textos.ToArray)
            Next
            Return New XtraPrinting.Exportador(Visibles.Select(Function(c) c.Caption).ToArray, filas)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Iniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Iniciando = False
            Refrescar()
        End Sub
    End Class
End Namespace
