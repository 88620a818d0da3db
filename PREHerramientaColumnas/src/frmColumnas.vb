' Lets the user choose which columns of a caller's C1TrueDBGrid are shown, using two list grids
' (TDBGVisibles and TDBGNOVisibles) bound to the DataTables DtColVisibles and DtColNOVisibles. On
' load, both lists are filled from the grid's first split. In query mode, the hidden list also
' gets columns, marked "N", that a hidden grid loaded from the query's procedure has and the
' caller's grid lacks. The four buttons move rows between the tables: each moved row is copied
' first and removed later through arrayQuitar. The caller's grid is not touched until TBtnCerrar
' shows, creates and hides columns to match the lists, then closes the form.
Imports C1.Win.C1TrueDBGrid
Imports NEGGeneral
Imports NEGFichas


Public Class frmColumnas
    ''' <summary>
    ''' The caller's grid. Its first split is read on load, and its columns change only when
    ''' TBtnCerrar is clicked.
    ''' </summary>
    Private Grid As C1TrueDBGrid
    ''' <summary>
    ''' The visible and hidden lists. In caption mode each list has only Col. In query mode each
    ''' also has Existe ("S" for a column already in Grid, "N" for one to create), DataField and
    ''' Tipo, and later code tells the two modes apart by this column count.
    ''' </summary>
    Private DtColVisibles As New DataTable
    Private DtColNOVisibles As New DataTable
    Private objGeneral As New NEGGeneral.General
    Private objFichas As New NEGFichas.General
    ''' <summary>
    ''' DataRows that have been copied to the other list and still wait to be removed from their
    ''' source table. traspasarFilas fills it, and it is emptied after each move.
    ''' </summary>
    Private arrayQuitar As New Collections.ArrayList
    Private idConsulta As Integer
    Private cadenaSql As String
    Private dtGridTabla As New DataTable
    ''' <summary>
    ''' Set by the constructors. It is True without a query id, which Load sends to
    ''' CargarColumnasFicha, and False with one, which sends it to CargarColumnasTabla.
    ''' </summary>
    Private esTabla As Boolean = False
    Public Sub New(ByVal TDBGrid As C1TrueDBGrid)
        InitializeComponent()
        Grid = TDBGrid
        esTabla = True
    End Sub
    Public Sub New(ByVal TDBGrid As C1TrueDBGrid, ByVal pidConsulta As Integer)
        InitializeComponent()
        Grid = TDBGrid
        idConsulta = pidConsulta
        esTabla = False
    End Sub
    Private Sub frmColumnas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If esTabla Then
            CargarColumnasFicha()
        Else
            CargarColumnasTabla()
        End If
    End Sub
    Private Sub CargarColumnasFicha()
        Try
            Dim i As Integer
            'Añadimos las columnas
            DtColVisibles.Columns.Add("Col")
            DtColNOVisibles.Columns.Add("Col")

            'Cargamos las columnas con filas de visibles y las que no lo son
            Dim nuevaFila As DataRow
            ' Rows follow Grid column order, and visibility is read from split 0 only. Each row
            ' keeps just the caption, which MostrarColumnas and OcultarColumnas later use to find
            ' the column again.
            For i = 0 To Grid.Columns.Count - 1
                If Grid.Splits(0).DisplayColumns(i).Visible Then
                    nuevaFila = DtColVisibles.NewRow
                    nuevaFila(0) = Grid.Columns(i).Caption
                    DtColVisibles.Rows.Add(nuevaFila)
                Else
                    nuevaFila = DtColNOVisibles.NewRow
                    nuevaFila(0) = Grid.Columns(i).Caption
                    DtColNOVisibles.Rows.Add(nuevaFila)
                End If
            Next
            TDBGVisibles.DataSource = DtColVisibles
            TDBGNOVisibles.DataSource = DtColNOVisibles
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarColumnasFicha", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarColumnasTabla()
        Try
            Dim i As Integer
            Dim nuevaFila As DataRow
            'Añadimos las columnas
            DtColVisibles.Columns.Add("Col")
            DtColVisibles.Columns.Add("Existe")
            DtColVisibles.Columns.Add("DataField")
            DtColVisibles.Columns.Add("Tipo")

            DtColNOVisibles.Columns.Add("Col")
            DtColNOVisibles.Columns.Add("Existe")
            DtColNOVisibles.Columns.Add("DataField")
            DtColNOVisibles.Columns.Add("Tipo")

            'Cargamos las columnas con filas de visibles y las que no lo son
            For i = 0 To Grid.Columns.Count - 1
                ' Existing columns get Existe "S" with a blank DataField and Tipo, since
                ' MostrarColumnas needs only their caption to show them.
                If Grid.Splits(0).DisplayColumns(i).Visible Then
                    nuevaFila = DtColVisibles.NewRow
                    nuevaFila(0) = Grid.Columns(i).Caption
                    nuevaFila(1) = "S"
                    nuevaFila(2) = ""
                    nuevaFila(3) = ""
                    DtColVisibles.Rows.Add(nuevaFila)
                Else
                    nuevaFila = DtColNOVisibles.NewRow
                    nuevaFila(0) = Grid.Columns(i).Caption
                    nuevaFila(1) = "S"
                    nuevaFila(2) = ""
                    nuevaFila(3) = ""
                    DtColNOVisibles.Rows.Add(nuevaFila)
                End If

            Next
            'Cargamos el grid auxiliar con todas las columnas posibles y filas en blanco
            Dim nombreProc As String = idConsulta
            ' nombreProc starts as the query id in text form and keeps that value if CONSULTA has
            ' no row for the id. A found row gives NombreForm_NombreConsulta, or 'SIN
            ' PROCEDIMIENTO' when the concatenation is NULL.
            Dim dtNombreProc As New DataTable
            dtNombreProc = objFichas.EjecutarSelect("SELECT ISNULL(NombreForm + '_' + NombreConsulta, 'SIN PROCEDIMIENTO') AS NombreProc FROM CONSULTA WHERE IDCONSULTA=" & idConsulta & "", NEGGeneral.General.tipoAcceso.Fichas)
            If dtNombreProc.Rows.Count > 0 Then
                nombreProc = dtNombreProc.Rows(0).Item(0)
            End If

            objGeneral.CargarGrid(TdbgOculto, nombreProc, NEGGeneral.General.tipoConsulta.Ficha, NEGGeneral.General.tipoAcceso.Fichas, -1)

            ' Only captions that Grid lacks are added, as "N" rows in the hidden list. Each
            ' carries its DataField and its DataType as text (for example "System.Double"), which
            ' MostrarColumnas compares with GetType(...).ToString. A caption matching any Grid
            ' column, visible or not, is skipped.
            For i = 0 To TdbgOculto.Columns.Count - 1
                If Not EstaCargada(TdbgOculto.Columns(i).Caption) Then
                    nuevaFila = DtColNOVisibles.NewRow
                    nuevaFila(0) = TdbgOculto.Columns(i).Caption
                    nuevaFila(1) = "N"
                    nuevaFila(2) = TdbgOculto.Columns(i).DataField
                    nuevaFila(3) = TdbgOculto.Columns(i).DataType
                    DtColNOVisibles.Rows.Add(nuevaFila)
                End If
            Next
            ' Only Col is shown in the list grids. Existe, DataField and Tipo stay hidden but
            ' travel with each row when it is moved.
            TDBGVisibles.DataSource = DtColVisibles
            TDBGVisibles.Splits(0).DisplayColumns(1).Visible = False
            TDBGVisibles.Splits(0).DisplayColumns(2).Visible = False
            TDBGVisibles.Splits(0).DisplayColumns(3).Visible = False

            TDBGNOVisibles.DataSource = DtColNOVisibles
            TDBGNOVisibles.Splits(0).DisplayColumns(1).Visible = False
            TDBGNOVisibles.Splits(0).DisplayColumns(2).Visible = False
            TDBGNOVisibles.Splits(0).DisplayColumns(3).Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarColumnasTabla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Does an exact, case-sensitive caption comparison over every Grid column, with no early exit.
    ''' Returns False if nothing matches or if an exception is caught.
    ''' </summary>
    Private Function EstaCargada(ByVal NombreColumna As String) As Boolean
        Try
            Dim i As Integer
            EstaCargada = False
            For i = 0 To Grid.Columns.Count - 1
                If Grid.Columns(i).Caption.ToString = NombreColumna Then
                    EstaCargada = True
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstaCargada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function


    'Boton ocultar una Columna
    Private Sub btnOcultarUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarUna.Click
        ' Moves the selected visible rows, or the current row when none is selected, to the hidden
        ' list. RefrescarGrid then rebinds both list grids.
        RecorrerRegistrosSeleccionados(TDBGVisibles, DtColVisibles, DtColNOVisibles)
        RefrescarGrid()
    End Sub
    'Boton ocultar todas
    Private Sub btnOcultarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarTodas.Click
        RecorrerTodos(TDBGVisibles, DtColVisibles, DtColNOVisibles)
        RefrescarGrid()
    End Sub
    'Boton mostrar una columna
    Private Sub btnVerUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerUna.Click
        RecorrerRegistrosSeleccionados(TDBGNOVisibles, DtColNOVisibles, DtColVisibles)
        RefrescarGrid()
    End Sub
    'Boton mostrar todas las columnas
    Private Sub btnVerTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerTodas.Click
        RecorrerTodos(TDBGNOVisibles, DtColNOVisibles, DtColVisibles)
        RefrescarGrid()
    End Sub
    'Metodo que refresca los grid
    Private Sub RefrescarGrid()
        TDBGVisibles.DataSource = DtColVisibles
        TDBGNOVisibles.DataSource = DtColNOVisibles
    End Sub
    'Metodo para recorrer todos los registros del grid
    Private Sub RecorrerTodos(ByVal gridOrigen As C1TrueDBGrid, ByVal pdtOrigen As DataTable, ByVal pdtDestino As DataTable)
        Dim i As Integer
        ' Every row is copied before any is removed, so positions 0 to RowCount-1 stay valid for
        ' the whole loop. The removal pass then runs over arrayQuitar.
        For i = 0 To gridOrigen.RowCount - 1
            traspasarFilas(i, pdtOrigen, pdtDestino, gridOrigen)
        Next
        For i = 0 To arrayQuitar.Count - 1
            pdtOrigen.Rows.Remove(arrayQuitar.Item(i))
        Next
        arrayQuitar.Clear()
    End Sub
    'Metodo para recorrer las filas seleccionadas o el Bookmark
    Private Sub RecorrerRegistrosSeleccionados(ByVal gridOrigen As C1TrueDBGrid, ByVal pdtOrigen As DataTable, ByVal pdtDestino As DataTable)
        Dim i, I2, numRegistrosSeleccionados As Integer
        ' Selected rows take priority. With no selection, the Bookmark row is moved instead, and
        ' an empty grid moves nothing.
        If gridOrigen.SelectedRows.Count > 0 Then
            numRegistrosSeleccionados = gridOrigen.SelectedRows.Count - 1
            For i = 0 To numRegistrosSeleccionados
                traspasarFilas(gridOrigen.SelectedRows.Item(i), pdtOrigen, pdtDestino, gridOrigen)
            Next
        ElseIf gridOrigen.RowCount > 0 Then
            traspasarFilas(gridOrigen.Bookmark, pdtOrigen, pdtDestino, gridOrigen)
        End If
        ' Removal waits until all copies are made. Removing rows inside the copy loop would shift
        ' the grid positions held in SelectedRows, so later entries would point at the wrong row
        ' or at none.
        For I2 = 0 To arrayQuitar.Count - 1
            pdtOrigen.Rows.Remove(arrayQuitar.Item(I2))
        Next
        arrayQuitar.Clear()
    End Sub

    Private Sub traspasarFilas(ByVal pFilaSellecciona As Integer, ByVal pdtOrigen As DataTable, ByVal pdtDestino As DataTable, ByVal gridOrigen As C1TrueDBGrid)
        ' The grid position gives a DataRowView, whose Row is located in pdtOrigen. ImportRow
        ' copies it, with all its values, into pdtDestino. The original row is only queued in
        ' arrayQuitar here, not removed.
        Dim fila As DataRowView = CType(gridOrigen.Item(pFilaSellecciona), DataRowView)
        Dim indFila As Integer = pdtOrigen.Rows.IndexOf(fila.Row)
        pdtDestino.ImportRow(pdtOrigen.Rows.Item(indFila))
        arrayQuitar.Add(pdtOrigen.Rows.Item(indFila))
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        ' Showing runs before hiding, and both run before the form closes. This is where the lists
        ' are written back to Grid.
        MostrarColumnas()
        OcultarColumnas()
        Me.Close()
    End Sub
    'Metodo que hace visibles en el grid las columnas de la lista de visibles
    Private Sub MostrarColumnas()
        Dim i As Integer
        For i = 0 To DtColVisibles.Rows.Count - 1
            ' A single column means caption mode, where every row is an existing column. For
            ' example, a row "Importe" with Existe "S" just turns Visible on, while Existe "N"
            ' builds the column below.
            If DtColVisibles.Columns.Count = 1 OrElse DtColVisibles.Rows(i).Item(1).ToString = "S" Then
                Grid.Splits(0).DisplayColumns.Item(DtColVisibles.Rows(i).Item(0).ToString).Visible = True
            ElseIf DtColVisibles.Rows(i).Item(1).ToString = "N" Then
                'Si no existe la columna la creo y la agrego al grid
                Dim c1Columna As New C1DataColumn
                Dim strTipoDato As String
                c1Columna.FilterEscape = "*"
                c1Columna.Caption = DtColVisibles.Rows(i).Item(0).ToString
                c1Columna.DataField = DtColVisibles.Rows(i).Item(2).ToString
                ' The new column binds through the DataField copied from the list row. It is then
                ' added to Grid and, in split 0, made visible, auto-sized and set to restricted
                ' merging.
                Grid.Columns.Add(c1Columna)
                Grid.Splits(0).DisplayColumns.Item(c1Columna).Visible = True
                Grid.Splits(0).DisplayColumns.Item(c1Columna).AutoSize()
                Grid.Splits(0).DisplayColumns.Item(c1Columna).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.Restricted

                strTipoDato = DtColVisibles.Rows(i).Item(3).ToString

                ' Tipo holds the stored DataType as text. Booleans get a centred check box, dates a
                ' date format, doubles a two-decimal format aligned right, and integers right
                ' alignment only. Any other type keeps default formatting.
                If strTipoDato = GetType(Boolean).ToString Then
                    c1Columna.ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.CheckBox
                    Grid.Splits(0).DisplayColumns.Item(c1Columna).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                ElseIf strTipoDato = GetType(Date).ToString Then
                    c1Columna.NumberFormat = "dd/MM/yyyy"
                ElseIf strTipoDato = GetType(Double).ToString Then
                    ' For Tipo "System.Double", a value of 1234.5 is shown as 1,234.50 and aligned
                    ' right.
                    c1Columna.NumberFormat = "#,##0.00"
                    Grid.Splits(0).DisplayColumns.Item(c1Columna).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                ElseIf strTipoDato = GetType(Integer).ToString Then
                    Grid.Splits(0).DisplayColumns.Item(c1Columna).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                End If
            End If
        Next
        ' Rebind(True) keeps the columns just added instead of regenerating them from the data
        ' source.
        Grid.Rebind(True)
    End Sub
    'Metodo que oculta en el grid las columnas de la lista de no visibles
    Private Sub OcultarColumnas()
        Dim i As Integer
        For i = 0 To DtColNOVisibles.Rows.Count - 1
            ' "N" rows are skipped because Grid has no such column to hide; the caption-only lists
            ' (CargarColumnasFicha) hold existing columns alone.
            If DtColNOVisibles.Columns.Count = 1 OrElse DtColNOVisibles.Rows(i).Item(1).ToString = "S" Then
                Grid.Splits(0).DisplayColumns.Item(DtColNOVisibles.Rows(i).Item(0).ToString).Visible = False
            End If
        Next
    End Sub

End Class
