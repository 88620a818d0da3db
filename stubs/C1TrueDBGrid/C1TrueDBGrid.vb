' Stand-in for C1.Win.C1TrueDBGrid.C1TrueDBGrid: a grid built on a DataGridView. It shows the rows of its
' DataSource (DataTable, DataView, or the first table of a DataSet), keeps the current row (Row, Bookmark,
' Col) and the selection, returns cell values, filters (FilterText and the filter bar), saves and loads
' its column layout as XML, exports what it shows (Excel as tab-separated text, PDF, RTF), previews it for
' printing and raises RowColChange, FetchCellTips, FetchRowStyle, AfterFilter, FilterChange, Click,
' DoubleClick and KeyDown. Appearance-only settings are kept as plain properties.
Imports System.ComponentModel
Imports System.Text

Namespace C1.Win.C1TrueDBGrid
    Public Class C1TrueDBGrid
        Inherits Control
        Implements ISupportInitialize

        Friend WithEvents Vista As New DataGridView
        Friend ReadOnly Titulo As New Label
        Private ReadOnly barraFiltro As New Panel
        Private _dataSource As Object
        Private miembro As String = ""
        Private _filterBar As Boolean
        Private _marquee As MarqueeEnum
        Private ultimaFila As Integer = -1
        Private ultimaCol As Integer = -1
        Private sincronizando As Boolean

        Public Event RowColChange(ByVal sender As Object, ByVal e As RowColChangeEventArgs)
        Public Event BeforeRowColChange(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event FetchCellTips(ByVal sender As Object, ByVal e As FetchCellTipsEventArgs)
        Public Event FetchRowStyle(ByVal sender As Object, ByVal e As FetchRowStyleEventArgs)
        Public Event FilterChange(ByVal sender As Object, ByVal e As EventArgs)
        Public Event AfterFilter(ByVal sender As Object, ByVal e As FilterEventArgs)

        Public ReadOnly Property Columns As C1DataColumnCollection
        ''' <summary>
        ''' Only the first split is ever read or drawn in this stub. The library can show several
        ''' splits side by side, each with its own columns.
        ''' </summary>
        Public ReadOnly Property Splits As New List(Of Split)
        Public ReadOnly Property SelectedRows As SelectedRowCollection
        ''' <summary>
        ''' Grouping is not done here: GroupedColumns and DataView = GroupBy are only kept. The
        ''' library's GroupBy view groups the rows by these columns.
        ''' </summary>
        Public ReadOnly Property GroupedColumns As New List(Of C1DataColumn)
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PrintInfo As PrintInfo
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property RowDivider As New GridLines
        Public ReadOnly Property VScrollBar As New GridScrollBar

        ''' <summary>
        ''' AllowArrows, AllowColSelect, AllowUpdateOnBlur and the other behaviour settings below
        ''' (MaintainRowCurrency, ScrollTips, SpringMode, TabAction) are stored, but nothing in this
        ''' stub reads them. In the library they change how the grid navigates, selects and updates.
        ''' </summary>
        Public Property AllowArrows As Boolean = True
        Public Property AllowColSelect As Boolean = True
        Public Property AllowUpdateOnBlur As Boolean = True
        Public Property AllowRowSizing As RowSizingEnum
        Public Property CaptionHeight As Integer
        Public Property CellTips As CellTipEnum
        Public Property CellTipsDelay As Integer
        Public Property CellTipsWidth As Integer
        Public Property ColumnFooters As Boolean
        Public Property DataView As DataViewEnum
        Public Property ExtendRightColumn As Boolean
        Public Property FetchRowStyles As Boolean
        Public Property FlatStyle As FlatModeEnum
        Public Property GroupByCaption As String = ""
        Public Property LinesPerRow As Integer = 1
        Public Property MaintainRowCurrency As Boolean
        Public Property PictureHeaderRow As Image
        Public Property PropBag As String
        Public Property RowSubDividerColor As Color
        Public Property ScrollTips As Boolean
        Public Property SpringMode As Boolean
        Public Property TabAction As TabActionEnum

        Public Sub New()
            Columns = New C1DataColumnCollection(Me)
            Splits.Add(New Split(Me))
            SelectedRows = New SelectedRowCollection(Vista)
            PrintInfo = New PrintInfo(Me)
            Vista.Dock = DockStyle.Fill
            Vista.AutoGenerateColumns = False
            Vista.AllowUserToAddRows = False
            Vista.AllowUserToDeleteRows = False
            Vista.EnableHeadersVisualStyles = False
            MarqueeStyle = MarqueeEnum.DottedCellBorder
            barraFiltro.Dock = DockStyle.Top
            barraFiltro.Height = 20
            barraFiltro.Visible = False
            Titulo.Dock = DockStyle.Top
            Titulo.Height = 20
            Titulo.TextAlign = ContentAlignment.MiddleCenter
            Titulo.BackColor = SystemColors.ControlDark
            Titulo.ForeColor = SystemColors.ControlLightLight
            Titulo.Visible = False
            Controls.Add(Vista)
            Controls.Add(barraFiltro)
            Controls.Add(Titulo)
            ' A new grid has two unbound columns until a data source replaces them.
            Columns.Add(New C1DataColumn("Column 0", "", GetType(String)))
            Columns.Add(New C1DataColumn("Column 1", "", GetType(String)))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

#Region "Data"
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Rebind(False)
            End Set
        End Property

        ' holdFields keeps the columns as they are (with any added by code) and only binds them again.
        Public Sub Rebind(ByVal holdFields As Boolean)
            Vista.DataSource = Nothing
            miembro = ""
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then miembro = ds.Tables(0).TableName
            If Not holdFields Then
                Columns.Clear()
                Dim lista As Object = If(miembro <> "", ds.Tables(0), _dataSource)
                If TypeOf lista Is IListSource Then lista = CType(lista, IListSource).GetList()
                If TypeOf lista Is ITypedList Then
                    For Each p As PropertyDescriptor In CType(lista, ITypedList).GetItemProperties(Nothing)
                        Columns.Add(New C1DataColumn(p.Name, p.Name, p.PropertyType))
                    Next
                End If
            End If
            ultimaFila = -1
            ultimaCol = -1
            Vista.DataMember = miembro
            Vista.DataSource = _dataSource
            ColocarFiltros()
        End Sub

        Private Function Gestor() As CurrencyManager
            If _dataSource Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
            Return CType(BindingContext(_dataSource, miembro), CurrencyManager)
        End Function

        Friend Function ValorCelda(ByVal fila As Integer, ByVal campo As String) As Object
            Dim cm As CurrencyManager = Gestor()
            If cm Is Nothing OrElse campo = "" OrElse fila < 0 OrElse fila >= cm.Count Then Return Nothing
            Dim p As PropertyDescriptor = cm.GetItemProperties().Find(campo, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(cm.List(fila))
        End Function

        Public ReadOnly Property Item(ByVal row As Integer) As Object
            Get
                Return Gestor().List(row)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Dim cm As CurrencyManager = Gestor()
                Return If(cm Is Nothing, 0, cm.Count)
            End Get
        End Property

        Public Property Row As Integer
            Get
                If Vista.CurrentCell IsNot Nothing Then Return Vista.CurrentCell.RowIndex
                Dim cm As CurrencyManager = Gestor()
                Return If(cm Is Nothing, 0, cm.Position)
            End Get
            Set(ByVal value As Integer)
                Dim cm As CurrencyManager = Gestor()
                If cm Is Nothing OrElse value < 0 OrElse value >= cm.Count Then Return
                cm.Position = value
                Dim col As DataGridViewColumn = Vista.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                If Vista.CurrentCell IsNot Nothing AndAlso Vista.Columns(Vista.CurrentCell.ColumnIndex).Visible Then col = Vista.Columns(Vista.CurrentCell.ColumnIndex)
                If col IsNot Nothing AndAlso value < Vista.Rows.Count Then Vista.CurrentCell = Vista(col.Index, value)
            End Set
        End Property

        Public Property Bookmark As Integer
            Get
                Return Row
            End Get
            Set(ByVal value As Integer)
                Row = value
            End Set
        End Property

        Public ReadOnly Property Col As Integer
            Get
                If Vista.CurrentCell Is Nothing Then Return 0
                Return Columns.IndexOf(CType(Vista.Columns(Vista.CurrentCell.ColumnIndex).Tag, C1DataColumn))
            End Get
        End Property

        Public Sub MoveFirst()
            Row = 0
        End Sub

        Public Sub MoveNext()
            Row = Row + 1
        End Sub

        Public Sub MoveLast()
            Row = RowCount - 1
        End Sub

        ''' <summary>
        ''' The row argument is ignored and the whole grid is repainted, where the library refreshes
        ''' only the given row. RefreshCol below ignores its column the same way.
        ''' </summary>
        Public Sub RefreshRow(Optional ByVal row As Integer = -1)
            Vista.Invalidate()
        End Sub

        Public Sub RefreshCol(Optional ByVal col As Integer = -1)
            Vista.Invalidate()
        End Sub
#End Region

#Region "Columns"
        Friend Sub AgregarColumna(ByVal c As C1DataColumn)
            c.Grid = Me
            Dim columna As DataGridViewColumn
            If c.DataType Is GetType(Boolean) Then columna = New DataGridViewCheckBoxColumn Else columna = New DataGridViewTextBoxColumn
            columna.DataPropertyName = c.DataField
            columna.HeaderText = c.Caption
            columna.Tag = c
            c.Columna = columna
            Vista.Columns.Add(columna)
            Splits(0).DisplayColumns.Add(New C1DisplayColumn(c))
        End Sub

        Friend Sub QuitarColumnas()
            Vista.Columns.Clear()
            Splits(0).DisplayColumns.Clear()
        End Sub

        Friend Sub Reordenar()
            Dim i As Integer = 0
            For Each d As C1DisplayColumn In Splits(0).DisplayColumns.Distinct().ToList()
                d.DataColumn.Columna.DisplayIndex = i
                i += 1
            Next
        End Sub

        ''' <summary>
        ''' The layout is written in this stub's own short XML with only caption, visibility, width,
        ''' filter and format per column. It is not the library's layout file, so files saved by one
        ''' cannot be loaded by the other.
        ''' </summary>
        Public Sub SaveLayout(ByVal filename As String)
            Dim x As New XElement("C1TrueDBGrid")
            For Each d As C1DisplayColumn In Splits(0).DisplayColumns
                Dim c As C1DataColumn = d.DataColumn
                x.Add(New XElement("Column", New XAttribute("DataField", c.DataField), New XAttribute("Caption", c.Caption),
                                   New XAttribute("Visible", d.Visible), New XAttribute("Width", d.Width),
                                   New XAttribute("FilterText", c.FilterText), New XAttribute("NumberFormat", c.NumberFormat)))
            Next
            x.Save(filename)
        End Sub

        ' Columns are matched by DataField; those the layout does not name keep their settings and go last.
        Public Sub LoadLayout(ByVal filename As String)
            Dim orden As New List(Of C1DisplayColumn)
            For Each x As XElement In XElement.Load(filename).Elements("Column")
                Dim campo As String = x.@DataField
                Dim c As C1DataColumn = Columns.FirstOrDefault(Function(k) k.DataField <> "" AndAlso String.Equals(k.DataField, campo, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then Continue For
                Dim d As C1DisplayColumn = Splits(0).DisplayColumns(c)
                c.Caption = x.@Caption
                c.NumberFormat = x.@NumberFormat
                c.FilterText = x.@FilterText
                d.Visible = CBool(x.@Visible)
                d.Width = CInt(x.@Width)
                orden.Add(d)
            Next
            For Each d As C1DisplayColumn In Splits(0).DisplayColumns
                If Not orden.Contains(d) Then orden.Add(d)
            Next
            Splits(0).DisplayColumns.Clear()
            For Each d As C1DisplayColumn In orden
                Splits(0).DisplayColumns.Add(d)
            Next
        End Sub
#End Region

#Region "Filter"
        Public Property FilterBar As Boolean
            Get
                Return _filterBar
            End Get
            Set(ByVal value As Boolean)
                _filterBar = value
                barraFiltro.Visible = value
                ColocarFiltros()
            End Set
        End Property

        ' Text columns (and dates) keep the rows that begin with the filter text; other columns the rows equal to it.
        Friend Sub AplicarFiltro()
            Dim cm As CurrencyManager = Gestor()
            Dim datos As DataView = If(cm Is Nothing, Nothing, TryCast(cm.List, DataView))
            If datos Is Nothing Then Return
            Dim partes As New List(Of String)
            For Each c As C1DataColumn In Columns
                If c.FilterText = "" OrElse c.DataField = "" Then Continue For
                Dim campo As String = "Convert([" & c.DataField & "], 'System.String')"
                If c.DataType Is GetType(String) OrElse c.DataType Is GetType(Date) Then
                    Dim patron As New StringBuilder
                    For Each ch As Char In c.FilterText
                        If "*%[]".IndexOf(ch) >= 0 Then patron.Append("[" & ch & "]") Else patron.Append(ch)
                    Next
                    partes.Add(campo & " LIKE '" & patron.ToString.Replace("'", "''") & "*'")
                Else
                    partes.Add(campo & " = '" & c.FilterText.Replace("'", "''") & "'")
                End If
            Next
            Dim condicion As String = String.Join(" AND ", partes)
            datos.RowFilter = condicion
            sincronizando = True
            For Each caja As Control In barraFiltro.Controls
                caja.Text = CType(caja.Tag, C1DataColumn).FilterText
            Next
            sincronizando = False
            RaiseEvent AfterFilter(Me, New FilterEventArgs(condicion))
        End Sub

        Private Sub ColocarFiltros()
            barraFiltro.Controls.Clear()
            If Not _filterBar Then Return
            For Each c As C1DataColumn In Columns
                Dim caja As New TextBox With {.Tag = c, .Text = c.FilterText, .BorderStyle = BorderStyle.FixedSingle}
                AddHandler caja.TextChanged, AddressOf Filtro_TextChanged
                barraFiltro.Controls.Add(caja)
            Next
        End Sub

        Private Sub Filtro_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If sincronizando Then Return
            Dim caja As Control = CType(sender, Control)
            RaiseEvent FilterChange(Me, EventArgs.Empty)
            CType(caja.Tag, C1DataColumn).FilterText = caja.Text
        End Sub

        ' The filter boxes follow the columns as they are drawn.
        Private Sub Vista_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Vista.Paint
            For Each caja As Control In barraFiltro.Controls
                Dim columna As DataGridViewColumn = CType(caja.Tag, C1DataColumn).Columna
                Dim r As Rectangle = If(columna.Visible, Vista.GetColumnDisplayRectangle(columna.Index, False), Rectangle.Empty)
                caja.Visible = r.Width > 0
                If r.Width > 0 Then caja.SetBounds(r.X, 0, r.Width, barraFiltro.Height)
            Next
        End Sub
#End Region

#Region "Look"
        ''' <summary>
        ''' Only the two row-highlight styles change anything, by switching to full-row selection.
        ''' DottedCellBorder and HighlightCell look the same here, while the library draws each
        ''' marquee differently.
        ''' </summary>
        Public Property MarqueeStyle As MarqueeEnum
            Get
                Return _marquee
            End Get
            Set(ByVal value As MarqueeEnum)
                _marquee = value
                If value = MarqueeEnum.HighlightRow OrElse value = MarqueeEnum.HighlightRowRaiseCell Then
                    Vista.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Else
                    Vista.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                End If
            End Set
        End Property

        Public Property MultiSelect As MultiSelectEnum
            Get
                Return If(Vista.MultiSelect, MultiSelectEnum.Simple, MultiSelectEnum.None)
            End Get
            Set(ByVal value As MultiSelectEnum)
                Vista.MultiSelect = value <> MultiSelectEnum.None
            End Set
        End Property

        Public Property AllowUpdate As Boolean
            Get
                Return Not Vista.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Vista.ReadOnly = Not value
            End Set
        End Property

        Public Property AllowColMove As Boolean
            Get
                Return Vista.AllowUserToOrderColumns
            End Get
            Set(ByVal value As Boolean)
                Vista.AllowUserToOrderColumns = value
            End Set
        End Property

        Public Property RecordSelectors As Boolean
            Get
                Return Vista.RowHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                Vista.RowHeadersVisible = value
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return Vista.RowTemplate.Height
            End Get
            Set(ByVal value As Integer)
                ' Mono's DataGridView draws no cell text in rows lower than 18 pixels (the designers' 15).
                Vista.RowTemplate.Height = Math.Max(value, 18)
            End Set
        End Property

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Vista.BackgroundColor = BackColor
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Vista.ContextMenuStrip = ContextMenuStrip
        End Sub

        Private Function Mostrada(ByVal indice As Integer) As C1DisplayColumn
            Return Splits(0).DisplayColumns(CType(Vista.Columns(indice).Tag, C1DataColumn))
        End Function

        Private Sub Vista_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Vista.CellFormatting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim d As C1DisplayColumn = Mostrada(e.ColumnIndex)
            d.Style.Aplicar(e.CellStyle)
            If d.DataColumn.NumberFormat <> "" Then e.CellStyle.Format = d.DataColumn.NumberFormat
            Dim v As ValueItem = d.DataColumn.ValueItems.Buscar(e.Value)
            If v IsNot Nothing AndAlso TypeOf v.DisplayValue Is String Then
                e.Value = v.DisplayValue
                e.FormattingApplied = True
            End If
            ' Here FetchRowStyle is raised again for every cell as it is formatted, so a row with
            ' five visible columns raises it five times. The library raises it once per row.
            If FetchRowStyles OrElse Splits(0).FetchRowStyles Then
                Dim args As New FetchRowStyleEventArgs(e.RowIndex)
                RaiseEvent FetchRowStyle(Me, args)
                args.CellStyle.Aplicar(e.CellStyle)
            End If
        End Sub

        ' Headings take the split and column heading styles; translated values with an image show the image.
        Private Sub Vista_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles Vista.CellPainting
            If e.ColumnIndex < 0 Then Return
            Dim d As C1DisplayColumn = Mostrada(e.ColumnIndex)
            If e.RowIndex < 0 Then
                Splits(0).HeadingStyle.Aplicar(e.CellStyle)
                d.HeadingStyle.Aplicar(e.CellStyle)
                Return
            End If
            Dim v As ValueItem = d.DataColumn.ValueItems.Buscar(e.Value)
            If v Is Nothing OrElse Not TypeOf v.DisplayValue Is Image Then Return
            e.PaintBackground(e.CellBounds, True)
            Dim lado As Integer = Math.Max(1, e.CellBounds.Height - 4)
            e.Graphics.DrawImage(CType(v.DisplayValue, Image), e.CellBounds.X + (e.CellBounds.Width - lado) \ 2, e.CellBounds.Y + 2, lado, lado)
            e.Handled = True
        End Sub
#End Region

#Region "Events"
        Private Sub Vista_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Vista.CurrentCellChanged
            If Vista.CurrentCell Is Nothing Then Return
            Dim fila As Integer = Vista.CurrentCell.RowIndex
            Dim columna As Integer = Col
            If fila = ultimaFila AndAlso columna = ultimaCol Then Return
            ' The event comes after the current cell has already moved, and its Cancel is never
            ' checked. In the library, setting Cancel in BeforeRowColChange keeps the current row
            ' and column.
            RaiseEvent BeforeRowColChange(Me, New CancelEventArgs)
            Dim args As New RowColChangeEventArgs(ultimaFila, ultimaCol)
            ultimaFila = fila
            ultimaCol = columna
            RaiseEvent RowColChange(Me, args)
        End Sub

        Private Sub Vista_CellMouseEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Vista.CellMouseEnter
            ' Any CellTip the handler sets is discarded, so no tip is ever shown whatever CellTips
            ' says. The library shows that text as a tooltip over the cell.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent FetchCellTips(Me, New FetchCellTipsEventArgs(Mostrada(e.ColumnIndex), e.RowIndex))
        End Sub

        Private Sub Vista_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Vista.Click
            OnClick(e)
        End Sub

        Private Sub Vista_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Vista.DoubleClick
            OnDoubleClick(e)
        End Sub

        Private Sub Vista_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Vista.KeyDown
            OnKeyDown(e)
        End Sub
#End Region

#Region "Export"
        ' The caption and visible columns, headings first, as the grid shows them now.
        Friend Function Tabla() As List(Of String())
            Dim cols As List(Of C1DataColumn) = (From d As C1DisplayColumn In Splits(0).DisplayColumns Where d.Visible Select d.DataColumn).ToList()
            Dim filas As New List(Of String())
            filas.Add(cols.Select(Function(c) c.Caption).ToArray())
            For i As Integer = 0 To RowCount - 1
                Dim fila As Integer = i
                filas.Add(cols.Select(Function(c) c.CellText(fila).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")).ToArray())
            Next
            Return filas
        End Function

        Friend Function Lineas() As List(Of String)
            Dim filas As List(Of String()) = Tabla()
            Dim anchos(filas(0).Length - 1) As Integer
            For k As Integer = 0 To anchos.Length - 1
                Dim col As Integer = k
                anchos(k) = Math.Min(30, filas.Max(Function(f) f(col).Length))
            Next
            Dim salida As New List(Of String)
            If Splits(0).Caption <> "" Then salida.Add(Splits(0).Caption)
            For Each f As String() In filas
                salida.Add(String.Join(" ", f.Select(Function(t, k) t.Substring(0, Math.Min(t.Length, anchos(k))).PadRight(anchos(k)))).TrimEnd())
            Next
            Return salida
        End Function

        ''' <summary>
        ''' Tab-separated UTF-8 text is written whatever extension outPath has, and cell tabs and
        ''' line breaks become spaces. The library writes a real Excel workbook with formatting.
        ''' </summary>
        Public Sub ExportToExcel(ByVal outPath As String)
            IO.File.WriteAllLines(outPath, Tabla().Select(Function(f) String.Join(vbTab, f)), Encoding.UTF8)
        End Sub

        ''' <summary>
        ''' The content comes from Lineas, so every cell is cut to at most 30 characters and padded
        ''' into fixed-width text. The library exports a formatted table without cutting cell text;
        ''' the PDF export below cuts the same way.
        ''' </summary>
        Public Sub ExportToRTF(ByVal outPath As String)
            Dim rtf As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}\f0\fs16 ")
            For Each l As String In Lineas()
                For Each ch As Char In l
                    If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                        rtf.Append("\" & ch)
                    ElseIf AscW(ch) > 127 Then
                        rtf.Append("\u" & AscW(ch) & "?")
                    Else
                        rtf.Append(ch)
                    End If
                Next
                rtf.Append("\par ")
            Next
            rtf.Append("}")
            IO.File.WriteAllText(outPath, rtf.ToString, Encoding.ASCII)
        End Sub

        ' A plain PDF: the lines in Courier, 70 to an A4 page.
        Public Sub ExportToPDF(ByVal outPath As String)
            Dim texto As List(Of String) = Lineas()
            Dim paginas As Integer = Math.Max(1, CInt(Math.Ceiling(texto.Count / 70)))
            Dim objetos As New List(Of String)
            objetos.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objetos.Add("<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, paginas).Select(Function(p) (4 + p * 2) & " 0 R")) & "] /Count " & paginas & " >>")
            objetos.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For p As Integer = 0 To paginas - 1
                Dim contenido As New StringBuilder("BT /F1 8 Tf 10 TL 30 810 Td")
                For Each l As String In texto.Skip(p * 70).Take(70)
                    contenido.Append(" (" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*")
                Next
                contenido.Append(" ET")
                objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + p * 2) & " 0 R >>")
                objetos.Add("<< /Length " & contenido.Length & " >>" & vbLf & "stream" & vbLf & contenido.ToString & vbLf & "endstream")
            Next
            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            For i As Integer = 0 To objetos.Count - 1
                posiciones.Add(pdf.Length)
                pdf.Append((i + 1) & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = pdf.Length
            pdf.Append("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each pos As Integer In posiciones
                pdf.Append(pos.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            IO.File.WriteAllBytes(outPath, Encoding.GetEncoding(28591).GetBytes(pdf.ToString))
        End Sub
#End Region
    End Class
End Namespace
