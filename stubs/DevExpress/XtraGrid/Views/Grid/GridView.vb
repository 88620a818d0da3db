' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: shows the visible columns of its rows in a
' DataGridView, keeps the selection, paints the format conditions and raises the grid events.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits BaseView

        Private WithEvents dgv As New Rejilla
        Private ReadOnly mPantalla As New Panel
        Private ReadOnly mFiltros As New Panel With {.Dock = DockStyle.Top, .Height = 22, .Visible = False}
        Private ReadOnly mSeleccion As New HashSet(Of DataRow)
        Private mSincronizando As Boolean
        Private mSeleccionPendiente As Boolean
        Private mFocoPendiente As Boolean
        Private mValorInicial As Object
        Private mFilaEditada As Integer = -1
        Private WithEvents mEditor As Control

        ''' <summary>
        ''' This stub paints only Appearance.EvenRow.BackColor, and only when
        ''' EnableAppearanceEvenRow is on. PaintAppearance is a separate object that is never filled
        ''' from Appearance, whereas in DevExpress it holds the appearances the view actually paints
        ''' with.
        ''' </summary>
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property PaintAppearance As New GridViewAppearances
        Public ReadOnly Property FormatConditions As StyleFormatConditionCollection
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        ''' <summary>
        ''' Of these options, only OptionsCustomization.AllowSort changes the DataGridView, and only
        ''' when columns are rebuilt; unlike DevExpress, the filter, menu, navigation, print and
        ''' detail settings and AllowFilter have no effect here.
        ''' </summary>
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsView As GridOptionsView
        ''' <summary>
        ''' This view only stores these properties and applies none of them, unlike DevExpress,
        ''' which uses them for borders, the focus rectangle, group texts, scroll bars, paint style
        ''' and caption.
        ''' </summary>
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property GroupPanelText As String = ""
        Public Property HorzScrollVisibility As ScrollVisibility
        Public Property VertScrollVisibility As ScrollVisibility
        Public Property NewItemRowText As String = ""
        Public Property PaintStyleName As String = ""
        Public Property ViewCaption As String = ""

        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler

        Public Sub New()
            FormatConditions = New StyleFormatConditionCollection(Me)
            OptionsBehavior = New GridOptionsBehavior(Me)
            OptionsSelection = New GridOptionsSelection(Me)
            OptionsView = New GridOptionsView(Me)
            dgv.Vista = Me
            dgv.AutoGenerateColumns = False
            dgv.AllowUserToDeleteRows = False
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToOrderColumns = True
            dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgv.BackgroundColor = SystemColors.Window
            dgv.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            dgv.Dock = DockStyle.Fill
            mPantalla.Controls.Add(dgv)
            mPantalla.Controls.Add(mFiltros)
        End Sub

        Friend Overrides ReadOnly Property Pantalla As Control
            Get
                Return mPantalla
            End Get
        End Property

        Private mRowHeight As Integer = -1
        Public Property RowHeight As Integer
            Get
                Return mRowHeight
            End Get
            Set(ByVal value As Integer)
                mRowHeight = value
                Refrescar()
            End Set
        End Property

        Friend Overrides Sub Refrescar()
            If Iniciando Then Return
            Dim previo As Boolean = mSincronizando
            mSincronizando = True
            Try
                dgv.Columns.Clear()
                For Each col As GridColumn In Visibles
                    dgv.Columns.Add(ColumnaPantalla(col))
                Next
                If dgv.DataSource IsNot Lista Then dgv.DataSource = Lista
                AplicarOpciones()
            Finally
                mSincronizando = previo
            End Try
            CrearFiltros()
            MostrarFoco()
        End Sub

        Private Function ColumnaPantalla(ByVal col As GridColumn) As DataGridViewColumn
            Dim c As DataGridViewColumn
            If TypeOf col.ColumnEdit Is RepositoryItemButtonEdit Then
                c = New DataGridViewButtonColumn
            ElseIf TypeOf col.ColumnEdit Is RepositoryItemCheckEdit OrElse col.ColumnType Is GetType(Boolean) Then
                c = New DataGridViewCheckBoxColumn With {.ReadOnly = True}
            Else
                c = New DataGridViewTextBoxColumn
            End If
            If Lista IsNot Nothing AndAlso Lista.Table.Columns.Contains(col.FieldName) Then c.DataPropertyName = col.FieldName
            c.HeaderText = col.Caption
            c.Tag = col
            c.Width = Math.Max(col.Width, 5)
            c.Resizable = If(col.OptionsColumn.AllowSize, DataGridViewTriState.True, DataGridViewTriState.False)
            c.ToolTipText = col.ToolTip
            c.SortMode = If(OptionsCustomization.AllowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            If TypeOf col.ColumnEdit Is RepositoryItemTimeEdit Then
                c.DefaultCellStyle.Format = CType(col.ColumnEdit, RepositoryItemTimeEdit).EditMask
            ElseIf col.DisplayFormat.FormatString <> "" Then
                c.DefaultCellStyle.Format = col.DisplayFormat.FormatString
            ElseIf col.ColumnType Is GetType(Date) Then
                c.DefaultCellStyle.Format = "d"
            End If
            Return c
        End Function

        Friend Overrides Sub ListaCambiada()
            MyBase.ListaCambiada()
            If mFocoPendiente OrElse Not dgv.IsHandleCreated Then Return
            mFocoPendiente = True
            dgv.BeginInvoke(New MethodInvoker(Sub()
                                                  mFocoPendiente = False
                                                  MostrarFoco()
                                              End Sub))
        End Sub

        ' The auto filter row: a box over each column; typing in it filters the rows that begin with the text.
        Private Sub CrearFiltros()
            mFiltros.Visible = OptionsView.ShowAutoFilterRow
            mFiltros.Controls.Clear()
            If Not OptionsView.ShowAutoFilterRow Then Return
            For Each c As DataGridViewColumn In dgv.Columns
                Dim col As GridColumn = CType(c.Tag, GridColumn)
                Dim caja As New TextBox With {.Tag = c, .Text = If(col.FilterInfo.Value Is Nothing, "", col.FilterInfo.Value.ToString)}
                AddHandler caja.TextChanged, Sub() Filtrar(col, caja.Text)
                mFiltros.Controls.Add(caja)
            Next
            ColocarFiltros()
        End Sub

        Private Sub Filtrar(ByVal col As GridColumn, ByVal texto As String)
            If texto = "" Then
                col.ClearFilter()
                Return
            End If
            Dim patron As String = texto.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            Dim campo As String = "[" & col.FieldName.Replace("]", "\]") & "]"
            If col.ColumnType IsNot GetType(String) Then campo = "Convert(" & campo & ", 'System.String')"
            col.FilterInfo = New ColumnFilterInfo(ColumnFilterType.AutoFilter, texto, campo & " LIKE '" & patron & "%'")
        End Sub

        Private Sub ColocarFiltros() Handles dgv.ColumnWidthChanged, dgv.Scroll, dgv.Resize, dgv.ColumnDisplayIndexChanged
            If mSincronizando Then Return
            For Each caja As Control In mFiltros.Controls
                Dim c As DataGridViewColumn = CType(caja.Tag, DataGridViewColumn)
                If c.DataGridView Is Nothing OrElse c.Index >= dgv.Columns.Count Then Continue For
                Dim r As Rectangle = dgv.GetColumnDisplayRectangle(c.Index, False)
                caja.Visible = r.Width > 0
                caja.SetBounds(r.X, 0, r.Width, mFiltros.Height)
            Next
        End Sub

        Friend Sub AplicarOpciones()
            dgv.ReadOnly = Not OptionsBehavior.Editable
            dgv.MultiSelect = OptionsSelection.MultiSelect
            dgv.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            dgv.RowHeadersVisible = OptionsView.ShowIndicator
            dgv.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If OptionsView.ShowHorzLines AndAlso OptionsView.ShowVertLines Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ElseIf OptionsView.ShowHorzLines Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
            ElseIf OptionsView.ShowVertLines Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.SingleVertical
            Else
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.None
            End If
            If mRowHeight > 0 Then
                dgv.RowTemplate.Height = mRowHeight
                For Each fila As DataGridViewRow In dgv.Rows
                    fila.Height = mRowHeight
                Next
            End If
            dgv.Invalidate()
        End Sub

        Friend Sub Repintar()
            dgv.Invalidate()
        End Sub

        Friend Overrides Sub CambiarFoco(ByVal nuevo As Integer, ByVal desdePantalla As Boolean)
            If Not desdePantalla AndAlso OptionsSelection.MultiSelect Then
                mSeleccion.Clear()
                If EsFilaValida(nuevo) Then mSeleccion.Add(Lista(nuevo).Row)
            End If
            MyBase.CambiarFoco(nuevo, desdePantalla)
            If desdePantalla Then Return
            MostrarFoco()
            If OptionsSelection.MultiSelect Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs)
        End Sub

        Private Sub MostrarFoco()
            If Iniciando OrElse dgv.Columns.Count = 0 Then Return
            Dim previo As Boolean = mSincronizando
            mSincronizando = True
            Try
                Dim foco As Integer = FocusedRowHandle
                If foco >= 0 AndAlso foco < dgv.Rows.Count AndAlso Not dgv.Rows(foco).IsNewRow Then
                    If dgv.CurrentCell Is Nothing OrElse dgv.CurrentCell.RowIndex <> foco Then dgv.CurrentCell = dgv.Rows(foco).Cells(If(dgv.CurrentCell Is Nothing, 0, dgv.CurrentCell.ColumnIndex))
                End If
                If OptionsSelection.MultiSelect Then
                    dgv.ClearSelection()
                    For Each fila As Integer In GetSelectedRows()
                        If fila < dgv.Rows.Count Then dgv.Rows(fila).Selected = True
                    Next
                End If
            Catch ex As InvalidOperationException
            Finally
                mSincronizando = previo
            End Try
        End Sub

        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect Then
                Return If(EsFilaValida(FocusedRowHandle), New Integer() {FocusedRowHandle}, New Integer() {})
            End If
            Dim filas As New List(Of Integer)
            For i As Integer = 0 To RowCount - 1
                If mSeleccion.Contains(Lista(i).Row) Then filas.Add(i)
            Next
            Return filas.ToArray
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(ByVal rowHandle As Integer)
            If Not OptionsSelection.MultiSelect OrElse Not EsFilaValida(rowHandle) Then Return
            If mSeleccion.Add(Lista(rowHandle).Row) Then SeleccionCambiada()
        End Sub

        Public Sub UnselectRow(ByVal rowHandle As Integer)
            If Not OptionsSelection.MultiSelect OrElse Not EsFilaValida(rowHandle) Then Return
            If mSeleccion.Remove(Lista(rowHandle).Row) Then SeleccionCambiada()
        End Sub

        Private Sub SeleccionCambiada()
            MostrarFoco()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs)
        End Sub

        ' pt is in the client coordinates of the GridControl, as Control.PointToClient gives them.
        Public Function CalcHitInfo(ByVal pt As Point) As ViewInfo.GridHitInfo
            ' The hit info here holds a single flag: whether pt falls on a cell of a valid row.
            ' DevExpress's CalcHitInfo also gives the row handle, the column and the kind of
            ' element hit.
            If GridControl Is Nothing Then Return New ViewInfo.GridHitInfo(False)
            Dim p As Point = dgv.PointToClient(GridControl.PointToScreen(pt))
            Dim hit As DataGridView.HitTestInfo = dgv.HitTest(p.X, p.Y)
            Return New ViewInfo.GridHitInfo(hit.Type = DataGridViewHitTestType.Cell AndAlso EsFilaValida(hit.RowIndex))
        End Function

        ''' <summary>
        ''' In this stub the auto filter boxes sit in a panel above the rows, and the focus setter
        ''' rejects negative handles. So this is true only when that constant itself is passed,
        ''' unlike DevExpress, where the auto filter row can hold focus.
        ''' </summary>
        Public Function IsFilterRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle = GridControl.AutoFilterRowHandle
        End Function

        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                If dgv.CurrentCell Is Nothing Then Return If(Visibles.Count > 0, Visibles(0), Nothing)
                Return CType(dgv.Columns(dgv.CurrentCell.ColumnIndex).Tag, GridColumn)
            End Get
        End Property

        ''' <summary>
        ''' This returns an object whenever a cell is current, even with no editor open, unlike
        ''' DevExpress, whose ActiveEditor is Nothing when no cell is being edited.
        ''' </summary>
        Public ReadOnly Property ActiveEditor As XtraEditors.BaseEdit
            Get
                If dgv.CurrentCell Is Nothing Then Return Nothing
                Return New XtraEditors.BaseEdit(dgv.CurrentCell.EditedFormattedValue)
            End Get
        End Property

        Public Sub BestFitColumns()
            Iniciando = True
            For Each col As GridColumn In Visibles
                col.BestFit()
            Next
            Iniciando = False
            Refrescar()
        End Sub

        Friend Sub LanzarKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgv.KeyDown
            If e.KeyCode <> Keys.Enter Then RaiseEvent KeyDown(Me, e)
        End Sub

        Private Sub dgv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.DoubleClick
            RaiseEvent DoubleClick(Me, e)
            If GridControl IsNot Nothing Then GridControl.LanzarDobleClick()
        End Sub

        Private Sub dgv_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgv.DataBindingComplete
            If mRowHeight > 0 Then AplicarOpciones()
            MostrarFoco()
        End Sub

        ' Moving to another row after editing one (or adding one) raises ValidateRow for it first.
        Private Sub dgv_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.CurrentCellChanged
            If mFilaEditada >= 0 AndAlso (dgv.CurrentCell Is Nothing OrElse dgv.CurrentCell.RowIndex <> mFilaEditada) Then
                Dim editada As Integer = mFilaEditada
                mFilaEditada = -1
                ' Handlers cannot keep the user on the row, because ValidateRowEventArgs here
                ' carries only RowHandle, whereas DevExpress lets them set Valid to False.
                RaiseEvent ValidateRow(Me, New ValidateRowEventArgs(editada))
            End If
            If mSincronizando OrElse Not dgv.Usuario OrElse dgv.CurrentCell Is Nothing Then Return
            Dim fila As Integer = dgv.CurrentCell.RowIndex
            If fila <> FocusedRowHandle AndAlso EsFilaValida(fila) Then CambiarFoco(fila, True)
        End Sub

        Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.SelectionChanged
            If Not mSincronizando AndAlso dgv.Usuario Then mSeleccionPendiente = True
        End Sub

        ' Called when the DataGridView has handled a mouse click or a key: its selection becomes the view's.
        Friend Sub FinEntrada()
            If Not mSeleccionPendiente OrElse Not OptionsSelection.MultiSelect Then Return
            mSeleccionPendiente = False
            Dim filas As New HashSet(Of DataRow)
            For Each fila As DataGridViewRow In dgv.SelectedRows
                If EsFilaValida(fila.Index) Then filas.Add(Lista(fila.Index).Row)
            Next
            If filas.SetEquals(mSeleccion) Then Return
            mSeleccion.Clear()
            mSeleccion.UnionWith(filas)
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs)
        End Sub

        Private Sub dgv_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dgv.ColumnWidthChanged
            If Not mSincronizando Then CType(e.Column.Tag, GridColumn).AnchoDesdePantalla(e.Column.Width)
        End Sub

        Private Sub dgv_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dgv.ColumnDisplayIndexChanged
            If mSincronizando Then Return
            Visibles.Clear()
            For Each c As DataGridViewColumn In dgv.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(x) x.DisplayIndex)
                Visibles.Add(CType(c.Tag, GridColumn))
            Next
        End Sub

        Private Function ColumnaDe(ByVal indice As Integer) As GridColumn
            Return CType(dgv.Columns(indice).Tag, GridColumn)
        End Function

        Private Sub dgv_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgv.CellBeginEdit
            mValorInicial = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End Sub

        Private Sub dgv_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgv.EditingControlShowing
            mEditor = e.Control
        End Sub

        ' While the user types in a cell: CellValueChanging, and EditValueChanged of a time editor.
        Private Sub mEditor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mEditor.TextChanged
            If dgv.CurrentCell Is Nothing OrElse Not dgv.IsCurrentCellInEditMode Then Return
            Dim col As GridColumn = ColumnaDe(dgv.CurrentCell.ColumnIndex)
            ' Value is the editor's text as a String, whatever the column's type, unlike
            ' DevExpress, which passes the editor's edit value.
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(dgv.CurrentCell.RowIndex, col, mEditor.Text))
            If TypeOf col.ColumnEdit Is RepositoryItemTimeEdit Then CType(col.ColumnEdit, RepositoryItemTimeEdit).LanzarEditValueChanged()
        End Sub

        Private Sub dgv_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.CellValueChanged
            If mSincronizando OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim valor As Object = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If Equals(valor, mValorInicial) Then Return
            mValorInicial = valor
            mFilaEditada = e.RowIndex
            LanzarCellValueChanged(New CellValueChangedEventArgs(e.RowIndex, ColumnaDe(e.ColumnIndex), valor))
        End Sub

        ' A click on a check box cell ticks or unticks it (CellValueChanging, the value, CellValueChanged and the
        ' editor's CheckedChanged); a click on a button cell raises the editor's ButtonClick.
        Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
            If Not EsFilaValida(e.RowIndex) OrElse e.ColumnIndex < 0 Then Return
            Dim col As GridColumn = ColumnaDe(e.ColumnIndex)
            If TypeOf col.ColumnEdit Is RepositoryItemButtonEdit Then CType(col.ColumnEdit, RepositoryItemButtonEdit).LanzarButtonClick()
            If Not TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn OrElse Not OptionsBehavior.Editable Then Return
            Dim actual As Object = GetRowCellValue(e.RowIndex, col)
            Dim marcado As Boolean = Not (actual IsNot Nothing AndAlso Not IsDBNull(actual) AndAlso CBool(actual))
            Dim valor As Object = If(col.ColumnType Is GetType(Boolean), marcado, CObj(If(marcado, 1, 0)))
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(e.RowIndex, col, valor))
            SetRowCellValue(e.RowIndex, col, valor)
            If TypeOf col.ColumnEdit Is RepositoryItemCheckEdit Then
                CType(col.ColumnEdit, RepositoryItemCheckEdit).LanzarCheckedChanged(New XtraEditors.CheckEdit With {.Checked = marcado})
            End If
        End Sub

        ' The new item row: Down on the last row adds a row to the data and raises InitNewRow.
        Private Function NuevaFila() As Boolean
            If Not OptionsBehavior.Editable OrElse OptionsView.NewItemRowPosition = NewItemRowPosition.None OrElse Lista Is Nothing Then Return False
            If dgv.CurrentCell IsNot Nothing AndAlso dgv.CurrentCell.RowIndex < RowCount - 1 Then Return False
            dgv.EndEdit()
            ' The row enters the DataTable at once and InitNewRow gets its ordinary index, so the
            ' row stays even if left untouched. In DevExpress the new item row has its own handle
            ' (GridControl.NewItemRowHandle) and can be cancelled before it reaches the data.
            Dim fila As DataRow = Lista.Table.NewRow()
            Lista.Table.Rows.Add(fila)
            Dim handle As Integer = Enumerable.Range(0, RowCount).First(Function(i) Lista(i).Row Is fila)
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(handle))
            FocusedRowHandle = handle
            mFilaEditada = handle
            Return True
        End Function


        ''' <summary>
        ''' DataGridView errors, such as a value that cannot be converted to the column's type, are
        ''' swallowed here with no message, unlike DevExpress, which by default tells the user about
        ''' an invalid value.
        ''' </summary>
        Private Sub dgv_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgv.DataError
            e.ThrowException = False
        End Sub

        Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
            If e.ColumnIndex < 0 OrElse Not EsFilaValida(e.RowIndex) Then Return
            Dim col As GridColumn = CType(dgv.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim aspecto As New Utils.AppearanceObject
            If OptionsView.EnableAppearanceEvenRow AndAlso e.RowIndex Mod 2 = 1 Then aspecto.BackColor = Appearance.EvenRow.BackColor
            For Each condicion As StyleFormatCondition In FormatConditions
                If (condicion.ApplyToRow OrElse condicion.Column Is col) AndAlso condicion.Cumple(Me, e.RowIndex) Then
                    Copiar(condicion.Appearance, aspecto)
                End If
            Next
            Dim args As New RowCellStyleEventArgs(e.RowIndex, col, aspecto)
            RaiseEvent RowCellStyle(Me, args)
            If Not aspecto.BackColor.IsEmpty Then e.CellStyle.BackColor = aspecto.BackColor
            If Not aspecto.ForeColor.IsEmpty Then e.CellStyle.ForeColor = aspecto.ForeColor
            If aspecto.TieneFuente Then e.CellStyle.Font = aspecto.Font
        End Sub

        Private Shared Sub Copiar(ByVal origen As Utils.AppearanceObject, ByVal destino As Utils.AppearanceObject)
            If Not origen.BackColor.IsEmpty Then destino.BackColor = origen.BackColor
            If Not origen.ForeColor.IsEmpty Then destino.ForeColor = origen.ForeColor
            If origen.TieneFuente Then destino.Font = origen.Font
        End Sub

        ' The DataGridView also moves its current cell and selection when the list changes; only what the
        ' user does with the mouse or the keys moves the view's focus and selection.
        Private Class Rejilla
            Inherits DataGridView
            Friend Vista As GridView
            Friend Usuario As Boolean

            Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
                Usuario = True
                Try
                    MyBase.OnMouseDown(e)
                Finally
                    Usuario = False
                    Vista.FinEntrada()
                End Try
            End Sub

            Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
                ' Enter on a cell with no editor open (a check box) comes here; in a text editor, through ProcessDialogKey.
                If e.KeyCode = Keys.Enter Then
                    Vista.LanzarKeyDown(e)
                    If e.Handled Then Return
                End If
                If e.KeyCode = Keys.Down AndAlso Vista.NuevaFila() Then Return
                Usuario = True
                Try
                    MyBase.OnKeyDown(e)
                Finally
                    Usuario = False
                    Vista.FinEntrada()
                End Try
            End Sub

            Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
                If (keyData And Keys.KeyCode) = Keys.Enter Then
                    Dim e As New KeyEventArgs(keyData)
                    Vista.LanzarKeyDown(e)
                    If e.Handled Then Return True
                End If
                If keyData = Keys.Down AndAlso Vista.NuevaFila() Then Return True
                Usuario = True
                Try
                    Return MyBase.ProcessDialogKey(keyData)
                Finally
                    Usuario = False
                    Vista.FinEntrada()
                End Try
            End Function
        End Class
    End Class
End Namespace
