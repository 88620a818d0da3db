' Stand-in for DevExpress.XtraPivotGrid.PivotGridControl: groups the rows of its DataSource by the values of the
' row and column fields, summarises the data fields (sum, count, average...) with grand totals and shows the
' result in a table; the field buttons above it move a field to another area. It is also a chart's data
' source (Series, Arguments, Values).
Imports System.ComponentModel
Imports System.Xml.Linq

Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize

        Private Const Sep As Char = ChrW(2)
        Private mDataSource As Object
        Private mChartDataVertical As Boolean = True
        Private mIniciando As Boolean
        Private ReadOnly mAreas As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly mTabla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .BackgroundColor = SystemColors.Window}
        Private mTitulos As String() = {}
        Private ReadOnly mFilas As New List(Of String())
        Friend Grafico As New DataTable
        Friend Event Cambiado As EventHandler

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property Appearance As New PivotGridAppearances
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        Public ReadOnly Property OptionsLayout As New Utils.OptionsLayoutBase
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Stored but never read, so unlike the real control it leaves the border unchanged.
        ''' </summary>
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles

        Public Event FieldAreaChanged As PivotFieldEventHandler
        Public Event FieldValueDisplayText As PivotFieldDisplayTextEventHandler

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Controls.Add(mTabla)
            Controls.Add(mAreas)
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                Recalcular()
            End Set
        End Property

        Public Property ChartDataVertical As Boolean
            Get
                Return mChartDataVertical
            End Get
            Set(ByVal value As Boolean)
                mChartDataVertical = value
                Recalcular()
            End Set
        End Property

        ''' <summary>
        ''' Only a DataView, a DataTable or a DataSet's first table is read; any other source, such
        ''' as a list of objects the real control accepts, leaves the pivot with no data rows.
        ''' </summary>
        Private Function Lista() As DataView
            If TypeOf mDataSource Is DataView Then Return CType(mDataSource, DataView)
            If TypeOf mDataSource Is DataTable Then Return New DataView(CType(mDataSource, DataTable))
            If TypeOf mDataSource Is DataSet AndAlso CType(mDataSource, DataSet).Tables.Count > 0 Then Return New DataView(CType(mDataSource, DataSet).Tables(0))
            Return Nothing
        End Function

        Private Function Campos(ByVal area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = area).OrderBy(Function(f) f.AreaIndex).ToList
        End Function

        Friend Sub Recalcular()
            If mIniciando Then Return
            MostrarAreas()
            Calcular()
            mTabla.Columns.Clear()
            For Each titulo As String In mTitulos
                mTabla.Columns.Add("c" & mTabla.Columns.Count, titulo)
            Next
            If mTitulos.Length > 0 Then
                For Each fila As String() In mFilas
                    mTabla.Rows.Add(fila)
                Next
            End If
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub

        Private Sub Calcular()
            Dim enFilas As List(Of PivotGridField) = Campos(PivotArea.RowArea)
            Dim enColumnas As List(Of PivotGridField) = Campos(PivotArea.ColumnArea)
            Dim datos As List(Of PivotGridField) = Campos(PivotArea.DataArea)
            Dim filas As New Dictionary(Of String, Object())
            Dim columnas As New Dictionary(Of String, Object())
            Dim acumulado As New Dictionary(Of String, List(Of Object))
            Dim vista As DataView = Lista()
            If vista IsNot Nothing Then
                For Each registro As DataRowView In vista
                    Dim vf As Object() = enFilas.Select(Function(c) c.Valor(registro)).ToArray
                    Dim vc As Object() = enColumnas.Select(Function(c) c.Valor(registro)).ToArray
                    Dim kf As String = Clave(vf), kc As String = Clave(vc)
                    filas(kf) = vf
                    columnas(kc) = vc
                    For d As Integer = 0 To datos.Count - 1
                        Dim v As Object = datos(d).Valor(registro)
                        If v Is Nothing OrElse IsDBNull(v) Then Continue For
                        For Each k As String In {kf & Sep & kc, kf & Sep & "*", "*" & Sep & kc, "*" & Sep & "*"}
                            If Not acumulado.ContainsKey(k & Sep & d) Then acumulado(k & Sep & d) = New List(Of Object)
                            acumulado(k & Sep & d).Add(v)
                        Next
                    Next
                Next
            End If
            Dim ordenFilas As List(Of String) = filas.Keys.OrderBy(Function(k) filas(k), New Comparador).ToList
            Dim ordenColumnas As List(Of String) = columnas.Keys.OrderBy(Function(k) columnas(k), New Comparador).ToList
            ' Only grand totals are added, as a trailing "*" column and row; unlike the real
            ' control, nested row or column fields get no subtotals.
            If enColumnas.Count > 0 Then ordenColumnas.Add("*")
            If enFilas.Count > 0 AndAlso ordenFilas.Count > 0 Then ordenFilas.Add("*")
            Dim resumen = Function(kf As String, kc As String, d As Integer) As Object
                              Dim valores As List(Of Object) = Nothing
                              If Not acumulado.TryGetValue(kf & Sep & kc & Sep & d, valores) Then Return Nothing
                              Return Resumir(valores, datos(d).SummaryType)
                          End Function

            Dim titulos As New List(Of String)(enFilas.Select(Function(c) c.Caption))
            For Each kc As String In ordenColumnas
                Dim cabecera As String = If(kc = "*", TextoValor(Nothing, Nothing, PivotGridValueType.GrandTotal),
                    String.Join(" / ", enColumnas.Select(Function(c, i) TextoValor(c, columnas(kc)(i), PivotGridValueType.Value))))
                For Each campo As PivotGridField In datos
                    titulos.Add(If(enColumnas.Count = 0, campo.Caption, cabecera & If(datos.Count > 1, " - " & campo.Caption, "")))
                Next
            Next
            mTitulos = titulos.ToArray
            mFilas.Clear()
            For Each kf As String In ordenFilas
                Dim textos As New List(Of String)
                For i As Integer = 0 To enFilas.Count - 1
                    textos.Add(If(kf = "*", If(i = 0, TextoValor(Nothing, Nothing, PivotGridValueType.GrandTotal), ""), TextoValor(enFilas(i), filas(kf)(i), PivotGridValueType.Value)))
                Next
                For Each kc As String In ordenColumnas
                    For d As Integer = 0 To datos.Count - 1
                        Dim formato As Utils.FormatInfo = If((kf = "*" OrElse kc = "*") AndAlso datos(d).GrandTotalCellFormat.FormatString <> "", datos(d).GrandTotalCellFormat, datos(d).CellFormat)
                        textos.Add(TextoCelda(resumen(kf, kc, d), formato))
                    Next
                Next
                mFilas.Add(textos.ToArray)
            Next

            Grafico = New DataTable
            Grafico.Columns.Add("Series", GetType(String))
            Grafico.Columns.Add("Arguments", GetType(String))
            Grafico.Columns.Add("Values", GetType(Double))
            If datos.Count = 0 Then Return
            Dim texto = Function(claves As Dictionary(Of String, Object()), campos As List(Of PivotGridField), k As String) _
                If(campos.Count = 0, datos(0).Caption, String.Join(" / ", campos.Select(Function(c, i) TextoValor(c, claves(k)(i), PivotGridValueType.Value))))
            For Each kc As String In columnas.Keys.OrderBy(Function(k) columnas(k), New Comparador)
                For Each kf As String In filas.Keys.OrderBy(Function(k) filas(k), New Comparador)
                    Dim v As Object = resumen(kf, kc, 0)
                    If v Is Nothing OrElse Not IsNumeric(v) Then Continue For
                    If mChartDataVertical Then
                        Grafico.Rows.Add(texto(columnas, enColumnas, kc), texto(filas, enFilas, kf), CDbl(v))
                    Else
                        Grafico.Rows.Add(texto(filas, enFilas, kf), texto(columnas, enColumnas, kc), CDbl(v))
                    End If
                Next
            Next
        End Sub

        Private Shared Function Clave(ByVal valores As Object()) As String
            Return String.Join(ChrW(1), valores.Select(Function(v) If(v Is Nothing, "", v.ToString)))
        End Function

        Private Shared Function Resumir(ByVal valores As List(Of Object), ByVal tipo As PivotSummaryType) As Object
            Select Case tipo
                Case PivotSummaryType.Count : Return valores.Count
                Case PivotSummaryType.Min : Return valores.OrderBy(Function(v) v, New Comparador).First
                Case PivotSummaryType.Max : Return valores.OrderBy(Function(v) v, New Comparador).Last
            End Select
            Dim numeros As List(Of Double) = valores.Where(Function(v) IsNumeric(v)).Select(Function(v) CDbl(v)).ToList
            If numeros.Count = 0 Then Return Nothing
            If tipo = PivotSummaryType.Sum Then Return numeros.Sum
            Dim media As Double = numeros.Average
            If tipo = PivotSummaryType.Average Then Return media
            Dim n As Integer = numeros.Count - If(tipo = PivotSummaryType.Var OrElse tipo = PivotSummaryType.StdDev, 1, 0)
            If n <= 0 Then Return Nothing
            Dim varianza As Double = numeros.Sum(Function(x) (x - media) ^ 2) / n
            Return If(tipo = PivotSummaryType.StdDev OrElse tipo = PivotSummaryType.StdDevp, Math.Sqrt(varianza), varianza)
        End Function

        Private Shared Function TextoCelda(ByVal valor As Object, ByVal formato As Utils.FormatInfo) As String
            If valor Is Nothing Then Return ""
            If formato.FormatString = "" AndAlso TypeOf valor Is Double Then Return CDbl(valor).ToString("#,##0.##")
            Return formato.Formatear(valor)
        End Function

        Private Function TextoValor(ByVal campo As PivotGridField, ByVal valor As Object, ByVal tipo As PivotGridValueType) As String
            ' The grand-total header is always the fixed text "Total general" here, where the real
            ' control takes it from its localizer.
            Dim e As New PivotFieldDisplayTextEventArgs(campo, valor, tipo, If(campo Is Nothing, "Total general", campo.Texto(valor)))
            RaiseEvent FieldValueDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Private Sub MostrarAreas()
            mAreas.Controls.Clear()
            Dim nombres As New Dictionary(Of PivotArea, String) From {{PivotArea.FilterArea, "Filtro"}, {PivotArea.ColumnArea, "Columnas"}, {PivotArea.RowArea, "Filas"}, {PivotArea.DataArea, "Datos"}}
            For Each area As PivotArea In nombres.Keys
                Dim etiqueta As New Label With {.Text = nombres(area) & ":", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}
                mAreas.Controls.Add(etiqueta)
                For Each campo As PivotGridField In Campos(area)
                    Dim boton As New Button With {.Text = campo.Caption, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
                    Dim menu As New ContextMenuStrip
                    For Each destino As PivotArea In nombres.Keys
                        Dim c As PivotGridField = campo, a As PivotArea = destino
                        Dim opcion As New ToolStripMenuItem(nombres(destino), Nothing, Sub() MoverCampo(c, a)) With {.Checked = destino = area}
                        menu.Items.Add(opcion)
                    Next
                    ' Fields change area through this menu of areas, while the real control moves
                    ' them by dragging their headers.
                    AddHandler boton.Click, Sub() menu.Show(boton, 0, boton.Height)
                    mAreas.Controls.Add(boton)
                Next
                mAreas.SetFlowBreak(mAreas.Controls(mAreas.Controls.Count - 1), True)
            Next
        End Sub

        Private Sub MoverCampo(ByVal campo As PivotGridField, ByVal area As PivotArea)
            If campo.Area = area Then Return
            campo.AreaIndex = Campos(area).Count
            campo.Area = area
        End Sub

        ' FieldAreaChanged follows every change of a field's area, made by the user or in code.
        Friend Sub AreaCambiada(ByVal campo As PivotGridField)
            RaiseEvent FieldAreaChanged(Me, New PivotFieldEventArgs(campo))
        End Sub

        ''' <summary>
        ''' Writes its own short XML of each field's name, caption, area, index, summary, interval
        ''' and cell format, not the real control's layout format.
        ''' </summary>
        Public Sub SaveLayoutToXml(ByVal ruta As String)
            Dim xml As New XElement("Pivot")
            For Each f As PivotGridField In Fields
                xml.Add(New XElement("Campo", New XAttribute("FieldName", f.FieldName), New XAttribute("Caption", f.Caption),
                    New XAttribute("Area", CInt(f.Area)), New XAttribute("AreaIndex", f.AreaIndex), New XAttribute("SummaryType", CInt(f.SummaryType)),
                    New XAttribute("GroupInterval", CInt(f.GroupInterval)), New XAttribute("Formato", f.CellFormat.FormatString)))
            Next
            xml.Save(ruta)
        End Sub

        ''' <summary>
        ''' The options argument is ignored and every field is replaced by the saved ones, whereas
        ''' the real control uses it to choose what is restored.
        ''' </summary>
        Public Sub RestoreLayoutFromXml(ByVal ruta As String, ByVal opciones As Utils.OptionsLayoutBase)
            Dim xml As XElement = XElement.Parse(IO.File.ReadAllText(ruta).TrimEnd(ChrW(0)))
            mIniciando = True
            Fields.Clear()
            For Each nodo As XElement In xml.Elements("Campo")
                Dim f As New PivotGridField(nodo.@FieldName, CType(CInt(nodo.@Area), PivotArea))
                f.Caption = nodo.@Caption
                f.AreaIndex = CInt(nodo.@AreaIndex)
                f.SummaryType = CType(CInt(nodo.@SummaryType), PivotSummaryType)
                f.GroupInterval = CType(CInt(nodo.@GroupInterval), PivotGroupInterval)
                f.CellFormat.FormatString = nodo.@Formato
                f.GrandTotalCellFormat.FormatString = nodo.@Formato
                Fields.Add(f)
            Next
            mIniciando = False
            Recalcular()
        End Sub

        Private Function Exportador() As XtraPrinting.Exportador
            Return New XtraPrinting.Exportador(mTitulos, mFilas)
        End Function

        Public Sub ExportToPdf(ByVal ruta As String)
            Exportador().APdf(ruta)
        End Sub

        Public Sub ExportToRtf(ByVal ruta As String)
            Exportador().ARtf(ruta)
        End Sub

        Public Sub ExportToXls(ByVal ruta As String)
            Exportador().AXls(ruta)
        End Sub

        Public Sub Print()
            Exportador().Imprimir()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mIniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mIniciando = False
            Recalcular()
        End Sub

        ' Orders field values (and tuples of them): empty first, then by value, or by text when the types differ.
        Private Class Comparador
            Implements IComparer(Of Object)

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                If TypeOf x Is Object() Then
                    Dim a As Object() = CType(x, Object()), b As Object() = CType(y, Object())
                    For i As Integer = 0 To a.Length - 1
                        Dim r As Integer = Compare(a(i), b(i))
                        If r <> 0 Then Return r
                    Next
                    Return 0
                End If
                Dim nx As Boolean = x Is Nothing OrElse IsDBNull(x), ny As Boolean = y Is Nothing OrElse IsDBNull(y)
                If nx OrElse ny Then Return If(nx = ny, 0, If(nx, -1, 1))
                If x.GetType Is y.GetType AndAlso TypeOf x Is IComparable Then Return CType(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString, y.ToString, StringComparison.CurrentCulture)
            End Function
        End Class
    End Class
End Namespace
