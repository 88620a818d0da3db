''' <summary>
''' Shows a list of lookup tables in one grid and lets the user view and edit the rows of the
''' focused table in a second grid, writing every edit straight back to the database. The list comes
''' from system catalog views: either the single table passed to the constructor, or every table
''' whose name starts with "Tip". Focusing a table stores its name in TablaSel and reloads the data
''' grid. InitNewRow proposes the next id and raises Nuevo, so the next ValidateRow builds an INSERT
''' instead of an UPDATE. RecorrerColumnas turns the row's cells into SQL literals. When cells are
''' empty, rellenarArray fills in placeholder values that GVDatosTablaSel_RowCellStyle_1 paints dark
''' red.
''' </summary>
Public Class FormTablaTipo

    '*******************************************
    'Para llamar a este formulario hay que poner
    '*******************************************
    '	Using tablaTip As New PREFormTablaTipo.FormTablaTipo(TablaSel, Me.Width, Height, Top)
    '		tablaTip.ShowDialog()
    '	End Using

    Dim NGTablasTip As New NEGFichas.TablasTip
    ''' <summary>
    ''' Runs every query in this form. The same access-type argument, 0 cast to tipoAcceso, is
    ''' always passed.
    ''' </summary>
    Private NGSql As New NEGGeneralAdvGrid.SQL
    Private NGGrid As New NEGGeneralAdvGrid.Grid
    ''' <summary>
    ''' Holds the name of the table shown in the data grid. It is concatenated into every SELECT,
    ''' INSERT, UPDATE and DELETE, and into the id column name "ID" &amp; TablaSel.
    ''' </summary>
    Dim TablaSel As String
    ''' <summary>
    ''' Is True only between InitNewRow and the end of the next ValidateRow, and selects INSERT
    ''' rather than UPDATE there.
    ''' </summary>
    Private Nuevo As Boolean = False
    ''' <summary>
    ''' Is True only when the form is built through the four-argument constructor. The form caption
    ''' then follows the focused table's descriptive name.
    ''' </summary>
    Dim VieneDeCombo As Boolean
    ''' <summary>
    ''' Holds one value per grid column, in column order, as filled by rellenarArray. ValidateRow
    ''' reads it by column index, so both lists must stay the same length.
    ''' </summary>
    Dim array As New ArrayList
    ''' <summary>
    ''' Is set by RecorrerColumnas when it returns an empty string. It must be set before
    ''' rellenarArray runs, because rellenarArray reads the row handle from it.
    ''' </summary>
    Dim tmpFilaActual As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs
    ''' <summary>
    ''' Holds the message text listing the captions of empty columns. ValidateRow resets it to a
    ''' line break and rellenarArray appends one line per empty, non-Boolean column.
    ''' </summary>
    Dim nombreTablas As String
    ''' <summary>
    ''' Collects the non-empty cell texts seen during the current RecorrerColumnas pass. Its count
    ''' is compared with the column count.
    ''' </summary>
    Dim array2 As New ArrayList
    ''' <summary>
    ''' Counts the empty, non-Boolean columns found by rellenarArray. In the insert path the warning
    ''' box appears only when it is above zero.
    ''' </summary>
    Dim cont As Integer = 0

    ''' <summary>
    ''' Opens a single, known table: Load then uses tablaAbrir as an exact-name filter. The first
    ''' panel of SplitContainer2 is collapsed. The size and position arguments are accepted but not
    ''' used in this constructor.
    ''' </summary>
    Public Sub New(ByVal tablaAbrir As String, ByVal _ancho As Integer, ByVal _alto As Integer, ByVal _posicion As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
        TablaSel = tablaAbrir
        
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        Me.ShowInTaskbar = True

        SplitContainer2.Panel1Collapsed = True
        VieneDeCombo = True

    End Sub

    ''' <summary>
    ''' With TablaSel empty, Load lists every "Tip" table. The close button is hidden in this mode.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
        TablaSel = ""

        TBtnCerrar.Visible = False
        VieneDeCombo = False
    End Sub

    ''' <summary>
    ''' Escape first moves focus to TBtnCerrar, out of the grids, and then closes the form. F1 opens
    ''' the help file at a fixed topic id.
    ''' </summary>
    Private Sub FormTablaTipo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            TBtnCerrar.Focus()
            Me.Close()
            Exit Sub
        End If
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, "RECURSOS\AYU\Ayuda.chm", HelpNavigator.TopicId, _
                         "1402")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Fills the table list. Its focused-row change then loads the data grid.
    ''' </summary>
    Private Sub FormTablaTipo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarGridTablasTip(TablaSel)
    End Sub

    ''' <summary>
    ''' The hidden "name" column holds the table's catalog name, and "Tabla" holds its
    ''' extended-property text. The filter row is skipped because it holds no table.
    ''' </summary>
    Private Sub GVMisBloqueados_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVTablasTip.FocusedRowChanged
        Try
            If Not GVTablasTip.IsFilterRow(e.FocusedRowHandle) Then
                TablaSel = GVTablasTip.GetRowCellValue(e.FocusedRowHandle, "name")

                If VieneDeCombo Then
                    Me.Text = "Tabla : " & GVTablasTip.GetRowCellValue(e.FocusedRowHandle, "Tabla")
                End If

                CargarGridTablaSel()


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVMisBloqueados_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Proposes MAX(id)+1 from the database rather than from the grid. For ids 1, 2 and 5 it gives
    ''' 6. For an empty table MAX is NULL, so 0 is used.
    ''' </summary>
    Private Sub GVDatosTablaSel_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GVDatosTablaSel.InitNewRow
        Try
            Nuevo = True
            Dim dt As New DataTable
            dt = NGSql.EjecutarSelect("SELECT MAX(ID" & TablaSel & ")+1 AS MAX FROM " & TablaSel, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))

            Dim Max As Integer
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
                Max = dt.Rows(0).Item(0).ToString
            Else
                Max = 0
            End If

            GVDatosTablaSel.SetRowCellValue(e.RowHandle, "id" & TablaSel, Max)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Nueva Fila", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the row to the database as soon as the grid validates it. Both paths first ask
    ''' RecorrerColumnas for the SQL values; an empty result means some cell was blank.
    ''' </summary>
    Private Sub GVDatosTablaSel_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GVDatosTablaSel.ValidateRow
        Try

            Dim SQL As String
            Dim dt As New DataTable
            Dim DatosCorrectos As Boolean = False

            Dim contador As Integer = 0
            Dim colName As String

            nombreTablas = vbCrLf

            If Nuevo = True Then
                SQL = "INSERT INTO " & TablaSel & " VALUES ( "

                ' An INSERT without a column list depends on the grid columns being in table
                ' order. That order holds because CargarGridTablaSel loads them with SELECT *.
                Dim valores As String = RecorrerColumnas(False, e)
                If Not valores = "" Then
                    SQL = SQL & valores & ")"
                    NGSql.EjecutarSQL(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
                Else
                    ' RecorrerColumnas has just stored tmpFilaActual, which rellenarArray reads to
                    ' rebuild array with placeholders.
                    cont = 0
                    array.Clear()
                    rellenarArray()
                    If cont > 0 Then MessageBox.Show("No puede haber valores nulos o vacios en los campos: " & nombreTablas & vbCrLf, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    GVDatosTablaSel.OptionsSelection.EnableAppearanceFocusedCell = True

                    ' Only cells whose value is Nothing receive the placeholder at the same column
                    ' index, written by caption. Each such cell also attaches the red-style
                    ' handler.
                    For contador = 0 To GVDatosTablaSel.Columns.Count - 1
                        colName = GVDatosTablaSel.Columns(contador).Name
                        If IsNothing(sender.GetRowCellValue(sender.FocusedRowHandle, colName)) Then
                            GVDatosTablaSel.SetRowCellValue(sender.FocusedRowHandle, GVDatosTablaSel.Columns(contador).Caption, array(contador))
                            AddHandler GVDatosTablaSel.RowCellStyle, AddressOf Me.GVDatosTablaSel_RowCellStyle_1
                        End If
                    Next

                    ' Values are rebuilt after the placeholders are placed, so the row is inserted
                    ' with them.
                    SQL = SQL & RecorrerColumnas(False, e) & ")"
                    NGSql.EjecutarSQL(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))

                End If
                Nuevo = False
            Else
                SQL = "UPDATE " & TablaSel & " SET "
                ' The first call only tests for blank cells. The SET list itself comes from a
                ' second call in update mode.
                If RecorrerColumnas(False, e) = "" Then
                    array.Clear()
                    rellenarArray()
                    MessageBox.Show("No puede haber valores nulos o vacios en los campos: " & nombreTablas, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    For contador = 0 To GVDatosTablaSel.Columns.Count - 1
                        colName = GVDatosTablaSel.Columns(contador).Name
                        If IsNothing(sender.GetRowCellValue(sender.FocusedRowHandle, colName)) Then
                            GVDatosTablaSel.SetRowCellValue(sender.FocusedRowHandle, GVDatosTablaSel.Columns(contador).Caption, array(contador))
                            
                            AddHandler GVDatosTablaSel.RowCellStyle, AddressOf Me.GVDatosTablaSel_RowCellStyle_1
                        End If
                    Next

                    'reparte valores anteriores.
                    SQL = SQL & RecorrerColumnas(True, e) & " " & "WHERE ID" & TablaSel & "= " & _
                    GVDatosTablaSel.GetRowCellValue(e.RowHandle, GVDatosTablaSel.Columns(0))
                    NGSql.EjecutarSQL(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
                Else

                    ' The WHERE clause takes the id from the row's first grid column, so column 0
                    ' must be the id column.
                    SQL = SQL & RecorrerColumnas(True, e) & " " & "WHERE ID" & TablaSel & "= " & _
                    GVDatosTablaSel.GetRowCellValue(e.RowHandle, GVDatosTablaSel.Columns(0))
                    NGSql.EjecutarSQL(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Validación", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Nuevo = False 'Devido  a que Sino queda pegado en el inserta y no permite que se actualices los datos.
        End Try
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of SQL literals from the cells of the row, looking up each
    ''' column's type in syscolumns by caption and table name. In update mode each literal is
    ''' preceded by "Caption =". For an int 3 and an nvarchar O'Neil the result is "IdX = 3 , Nom =
    ''' 'O''Neil' ", with the trailing ", " removed. The method returns an empty string when the row
    ''' is judged incomplete or on any error.
    ''' </summary>
    Private Function RecorrerColumnas(ByVal EsUpdate As Boolean, ByVal FilaActual As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) As String
        Try
            Dim aux As String = ""
            Dim dt As New DataTable
            Dim DatosCorrectos As Boolean = True

            array2.Clear()    'VACIAR

            For contador As Integer = 0 To GVDatosTablaSel.Columns.Count - 1

                ' DBNull converts to an empty string and counts as a blank cell. A Nothing value
                ' throws, which the Catch turns into an empty result.
                If Not DirectCast(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador)), Object).ToString = "" Then
                    DatosCorrectos = True
                    array2.Add(DirectCast(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador)), Object).ToString)

                    If EsUpdate Then
                        aux = aux & GVDatosTablaSel.Columns(contador).Caption & " ="
                    End If
                    dt = NGSql.EjecutarSelect("SELECT   " & vbTab & _
                                                " syscolumns.prec, " & " " & vbTab & _
                                                " syscolumns.xusertype " & _
                                            "  FROM     sysobjects INNER JOIN " & " " & vbTab & _
                                            " syscolumns ON sysobjects.id = syscolumns.id " & _
                                            "  WHERE   (syscolumns.name = N'" & GVDatosTablaSel.Columns(contador).Caption.ToString & "') AND " & " " & vbTab & _
                                            "(sysobjects.name = N'" & TablaSel & "')  ", CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
                    If dt.Rows.Count > 0 Then
                        Dim aux3 As Integer = dt.Rows(0).Item(1)
                        Select Case aux3

                            Case 104    'bit
                                ' CInt of a Boolean True gives -1 in Visual Basic. The literal is
                                ' written unquoted.
                                aux = aux & " " & CInt(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))) & " , "

                            Case 58, 61    'smalldatetime y datetime
                                aux = aux & " '" & Replace(CStr(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))), "'", "''") & "' , "

                            ' A decimal comma is turned into a dot, so "3,5" is sent as '3.5'.
                            Case 62, 59, 106, 108, 60, 122     'float, real, decimal, numeric, money y smallmoney
                                aux = aux & " '" & Replace(Replace(CStr(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))), ",", "."), "'", "''") & "' , "

                            Case 56    'int
                                aux = aux & " " & CInt(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))) & " , "

                            Case 231    'nvarchar (prec -1 is nvarchar(max): no length limit)
                                ' A value longer than prec triggers a warning and is cut to prec
                                ' characters in both the SQL and the grid cell. With prec 50 and
                                ' 60 typed characters, only the first 50 are kept.
                                If dt.Rows(0).Item(0) <> -1 AndAlso Len(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))) > dt.Rows(0).Item(0) Then 'dt.Rows(0).Item(0)Cuando exista la campo en SQL 1 = Lo Cortamos en la funcion Left(cadena,dt.Rows(0).Item(0)) y le añadimos  " , " manualmente
                                    MessageBox.Show("La longitud de la columna " & GVDatosTablaSel.Columns(contador).Caption & " " & "es superior al máximo permitido (" & dt.Rows(0).Item(0) & " caracteres)" & vbCrLf & "Solo se guardarán los primeros " & dt.Rows(0).Item(0) & " caracteres", "Longitud Máxima", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                    aux = aux & " '" & Replace(Microsoft.VisualBasic.Left(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador)), dt.Rows(0).Item(0)), "'", "''") & "' , " 'Cortamos la cadena 

                                    GVDatosTablaSel.SetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador), Microsoft.VisualBasic.Left(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador)), dt.Rows(0).Item(0)))

                                Else
                                    aux = aux & " '" & Replace(CStr(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))), "'", "''") & "' , "
                                End If

                            Case Else    'varchar, bigint, date y demás tipos: el valor entre comillas
                                aux = aux & " '" & Replace(CStr(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))), "'", "''") & "' , "

                        End Select

                        ' array2 holds only the non-empty cells seen so far. The flag is therefore
                        ' False whenever fewer cells than columns have been non-empty at this
                        ' point.
                        If Not GVDatosTablaSel.Columns.Count = array2.Count Then
                            DatosCorrectos = False
                        End If
                    Else
                        ' When the caption matches no column of the table, the value is sent as
                        ' quoted text.
                        aux = aux & " '" & Replace(CStr(GVDatosTablaSel.GetRowCellValue(FilaActual.RowHandle, GVDatosTablaSel.Columns(contador))), "'", "''") & "' , "
                    End If

                Else    'FIN DEL IF INICIAL
                    DatosCorrectos = False
                End If
            Next

            ' The row is remembered so that rellenarArray can read the same row.
            If Not DatosCorrectos Then
                tmpFilaActual = FilaActual
                aux = ""
            Else
                aux = Microsoft.VisualBasic.Left(aux, Len(aux) - 2)
            End If

            Return aux

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Recorrer Columnas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Adds exactly one item per column. A non-empty cell keeps its value. An empty Boolean cell
    ''' gets False and is not reported. Other empty cells get a marker: "01/01/1900" for DateTime,
    ''' "?" for String, -1 for Int32 and any other type. Each such cell is listed in nombreTablas
    ''' and counted in cont.
    ''' </summary>
    Private Sub rellenarArray()
        Dim n As Integer = 0
        For n = 0 To GVDatosTablaSel.Columns.Count - 1
            If Not DirectCast(GVDatosTablaSel.GetRowCellValue(tmpFilaActual.RowHandle, GVDatosTablaSel.Columns(n)), Object).ToString = "" Then
                array.Add(GVDatosTablaSel.GetRowCellValue(tmpFilaActual.RowHandle, GVDatosTablaSel.Columns(n)))
            Else
                If GVDatosTablaSel.Columns(n).ColumnType.ToString = "System.Boolean" Then
                    array.Add(False)
                ElseIf GVDatosTablaSel.Columns(n).ColumnType.ToString = "System.DateTime" Then
                    nombreTablas &= "" & vbTab & "- " & GVDatosTablaSel.Columns(n).Caption & vbCrLf
                    array.Add("01/01/1900")
                    cont = cont + 1
                ElseIf GVDatosTablaSel.Columns(n).ColumnType.ToString = "System.String" Then
                    nombreTablas &= "" & vbTab & "- " & GVDatosTablaSel.Columns(n).Caption & vbCrLf
                    array.Add("?")
                    cont = cont + 1

                ElseIf GVDatosTablaSel.Columns(n).ColumnType.ToString = "System.Int32" Then
                    nombreTablas &= "" & vbTab & "- " & GVDatosTablaSel.Columns(n).Caption & vbCrLf
                    cont = cont + 1
                    array.Add(-1)

                Else
                    nombreTablas &= "" & vbTab & "- " & GVDatosTablaSel.Columns(n).Caption & vbCrLf
                    cont = cont + 1
                    array.Add(-1)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only tables carrying a table-level extended property (MINOR_ID=0) appear, so a table without
    ''' one is never listed. A non-empty Filtro matches one exact name; otherwise the "Tip" prefix
    ''' is used.
    ''' </summary>
    Private Sub CargarGridTablasTip(Optional ByVal Filtro As String = "")
        Dim SQL As String

        SQL = "" & _
            vbTab & "SELECT DISTINCT " & _
        vbTab & vbTab & "SYS.TABLES.NAME" & vbTab & "as name, " & _
        vbTab & vbTab & "SYS.EXTENDED_PROPERTIES.[VALUE]  AS Tabla  " & _
        vbTab & "FROM SYS.TABLES INNER JOIN  " & _
        vbTab & "SYS.EXTENDED_PROPERTIES ON SYS.TABLES.OBJECT_ID=SYS.EXTENDED_PROPERTIES.MAJOR_ID " & _
            vbTab & "WHERE MINOR_ID=0 AND "

        If Filtro <> "" Then
            SQL = String.Concat(SQL, " (SYS.TABLES.NAME = '" & Filtro & "')")
        Else
            SQL = String.Concat(SQL, " (SYS.TABLES.NAME LIKE 'Tip%')")
        End If
        SQL = String.Concat(SQL, " ORDER BY SYS.EXTENDED_PROPERTIES.[VALUE] ")

        GCTablasTip.DataSource = NGSql.EjecutarSelect(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
        ' The hidden column is read as "name" in the focused-row handler.
        GVTablasTip.Columns(0).Visible = False 'esconde la columna 0, el nombre interno de la tabla
        GVTablasTip.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Clearing the columns before binding lets the grid rebuild them from the new table's schema.
    ''' </summary>
    Private Sub CargarGridTablaSel()
        Dim SQL As String
        SQL = "SELECT * FROM " & TablaSel & " "

        GVDatosTablaSel.Columns.Clear()

        GCDatosTablaSel.DataSource = NGSql.EjecutarSelect(SQL, CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
        GVDatosTablaSel.BestFitColumns()
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the focused row by the value in its first grid column, after a Yes/No confirmation,
    ''' and then reloads the grid.
    ''' </summary>
    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            Dim IdFicha As String
            IdFicha = GVDatosTablaSel.GetRowCellValue(GVDatosTablaSel.FocusedRowHandle, GVDatosTablaSel.Columns(0))
            Dim RespuestaSiONo As String
            RespuestaSiONo = MessageBox.Show("¿Esta seguro que desea eliminar el registro actual?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            If RespuestaSiONo = vbYes Then
                NGSql.EjecutarSQL("DELETE FROM " & TablaSel & " WHERE ID" & TablaSel & "= " & IdFicha & "", CType(0, NEGGeneralAdvGrid.Grid.tipoAcceso))
                Dim titulo As String = My.Application.Info.ProductName.ToString
                CargarGridTablaSel()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eliminar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Is attached only from ValidateRow. It paints any cell whose text equals one of the markers
    ''' from rellenarArray, including genuine values of "?" or -1. The date match compares ToString
    ''' text, so it depends on the current culture's date format. DBNull cells are left unstyled,
    ''' and errors are ignored.
    ''' </summary>
    Private Sub GVDatosTablaSel_RowCellStyle_1(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Try
            If IsDBNull(View.GetRowCellValue(e.RowHandle, e.Column.FieldName)) Then ' Si esta vacio
            ElseIf DirectCast(View.GetRowCellValue(e.RowHandle, e.Column.FieldName), Object).ToString = "?" Then
                e.Appearance.BackColor = System.Drawing.Color.DarkRed
                e.Appearance.ForeColor = System.Drawing.Color.Yellow
                e.Appearance.Font = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)
            ElseIf DirectCast(View.GetRowCellValue(e.RowHandle, e.Column.FieldName), Object).ToString = "01/01/1900 0:00:00" Then
                e.Appearance.BackColor = System.Drawing.Color.DarkRed
                e.Appearance.ForeColor = System.Drawing.Color.Yellow
                e.Appearance.Font = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)
            ElseIf DirectCast(View.GetRowCellValue(e.RowHandle, e.Column.FieldName), Object).ToString = "-1" Then
                e.Appearance.BackColor = System.Drawing.Color.DarkRed
                e.Appearance.ForeColor = System.Drawing.Color.Yellow
                e.Appearance.Font = New System.Drawing.Font(e.Appearance.Font, System.Drawing.FontStyle.Bold)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
