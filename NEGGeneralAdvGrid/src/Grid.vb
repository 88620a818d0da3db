' Loads a DevExpress grid from a SQL text, a stored procedure name, a table name or a user's
' predefined form query. When the query is marked for it, it then rebuilds the grid's columns from
' the column descriptions stored as SQL Server extended properties. CargarAdvGrid resolves the SQL
' text, fills a DataTable through the shared connection, binds it and lets the view create default
' columns. It then passes the query text to BuscarTablasConsulta, which finds source tables by
' scanning the text for FROM, JOIN and related keywords. Each table found goes to BuscarColumnas,
' which swaps default columns for captioned, formatted ones on the grid and view that
' CargarAdvGrid stored in fields. The TieneVista overloads separately look up the id of a user's
' predefined layout row.
Option Explicit On
Public Class Grid
    Private CadenaSql As String
    ''' <summary>
    ''' Every query in the class goes through this one connection, built as concatenated text with
    ''' single quotes doubled by Replace.
    ''' </summary>
    Private Conexion As New DATConSQLServer.ConexionSQLSERVER
    ''' <summary>
    ''' Declared As Object, so PopulateColumns, Columns and RefreshEditor bind at run time. It stays
    ''' Nothing until CargarAdvGrid stores the caller's view, and BuscarColumnas works on whatever
    ''' view is stored here.
    ''' </summary>
    Private VistaActual As Object
    ''' <summary>
    ''' Replaced by the caller's grid control on each CargarAdvGrid call; BuscarColumnas refreshes
    ''' whichever control is stored.
    ''' </summary>
    Private GC As New DevExpress.XtraGrid.GridControl
    Private _NombreFormActual As String
    Public Enum tipoFormulario
        Normal
        Busqueda
        NormalModal
    End Enum
    ''' <summary>
    ''' Procedimiento and cdisenocpro share the values of P and FormTABLA, so any Select Case branch
    ''' on P or FormTABLA also matches them.
    ''' </summary>
    Public Enum tipoConsulta
        S
        P
        T
        FormTABLA
        Procedimiento = P
        cdisenocpro = FormTABLA
    End Enum
    ''' <summary>
    ''' ProcedimientoCargar writes this as a side effect and CargarAdvGrid reads it right after that
    ''' call, so the two must stay in that order.
    ''' </summary>
    Private IDConsultaProcPredefinido As Integer
    ''' <summary>
    ''' Every name except usuario has the value of D, so they are interchangeable when passed on;
    ''' only usuario carries S.
    ''' </summary>
    Public Enum tipoAcceso
        D
        S
        SQLServer = D
        Normal = D
        Consulta = D
        datos = D
        Full = D
        Sistema = D
        Local = D
        MultiUsuarioReadWrite = D
        CodigoSql = D
        usuario = S
    End Enum
    Public Enum tipNombre
        T
        P
        NOMF
        NOMT
        NOMTABRIR
        NOMFORMEXT
        PBUSCAR
        CAPTION
    End Enum
    Public Property NombreFormActual() As String
        Get
            ' In VB a comparison with "" is also true for Nothing, so an unset or empty name
            ' becomes "Vacio" and is stored back, and later reads return "Vacio" too.
            If _NombreFormActual = "" Then
                _NombreFormActual = "Vacio"
            End If
            Return _NombreFormActual
        End Get
        Set(ByVal _valor As String)
            _NombreFormActual = _valor
        End Set
    End Property
    ''' <summary>
    ''' Returns the loaded table. It returns Nothing when the predefined query lookup fails or when
    ''' any exception is caught and shown. An idConsulta of -1 means the caller has no query id.
    ''' </summary>
    Public Function CargarAdvGrid(ByVal _GC As DevExpress.XtraGrid.GridControl, ByVal _VistaActual As Object, ByVal strSQL As String, ByVal tipConsulta As tipoConsulta, ByVal tipAcceso As tipoAcceso, Optional ByVal IdUSuario As Integer = -1, Optional ByVal idConsulta As Integer = -1) As DataTable
        Try

            VistaActual = _VistaActual
            GC = _GC
            ' Turns the input into the SQL text to run and rewrites FormTABLA to P, so tipConsulta
            ' is never FormTABLA after this block.
            Select Case tipConsulta
                Case tipoConsulta.S
                    CadenaSql = strSQL
                Case tipoConsulta.P
                    CadenaSql = strSQL
                Case tipoConsulta.FormTABLA
                    ' With no id, the procedure name comes from the user's predefined Consulta row
                    ' for the form. For example, form "Clientes" with query "Lista" gives
                    ' "Clientes_Lista", and the id is taken from the field that lookup sets.
                    If idConsulta = -1 Then
                        CadenaSql = ProcedimientoCargar(strSQL, IdUSuario)
                        ' "0" is ProcedimientoCargar's failure value; it has already shown its
                        ' message.
                        If CadenaSql = "0" Then Return Nothing
                        idConsulta = IDConsultaProcPredefinido
                        tipConsulta = tipoConsulta.P
                    Else
                        CadenaSql = strSQL
                        tipConsulta = tipoConsulta.P
                    End If

                Case tipoConsulta.T
                    ' The table name is bracket-quoted, so "dbo.Mi Tabla" runs as SELECT * FROM
                    ' [dbo].[Mi Tabla].
                    CadenaSql = "SELECT * FROM " & CitarIdentificador(strSQL)
                Case Else
                    CadenaSql = "Revisar Parametros"
            End Select
            Dim DTTablaGrid As DataTable = Conexion.CargarDataTable(CadenaSql, tipConsulta, tipAcceso)
            GC.DataSource = DTTablaGrid
            ' Creates default columns from the bound table; BuscarColumnas may later remove these
            ' and add described replacements.
            VistaActual.PopulateColumns()
            Select Case tipConsulta
                Case tipoConsulta.FormTABLA
                    TablasDelSelect(CadenaSql)
                Case Else
                        ' Text whose first five characters contain "EXEC" skips the column
                        ' rebuild. Otherwise the Consulta row for idConsulta decides; with
                        ' idConsulta -1 the lookup asks for IDCONSULTA =-1.
                        If Left(CadenaSql, 5).Contains("EXEC") = False Then
                            Dim DTTablasDelProc As DataTable = New DataTable
                            DTTablasDelProc = Conexion.CargarDataTable("SELECT TIPOCONSULTA FROM CONSULTA WHERE IDCONSULTA =" & idConsulta, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
                            If DTTablasDelProc.Rows.Count > 0 Then
                                If DTTablasDelProc.Rows(0)(0).ToString = "Automatica" Then
                                    ' For T the raw table name is passed, because CadenaSql now
                                    ' holds the whole SELECT. For S and P the SQL text or
                                    ' procedure name is passed instead.
                                    BuscarTablasConsulta(DTTablaGrid, tipConsulta, If(tipConsulta = tipoConsulta.T, strSQL, CadenaSql))
                                End If
                            End If
                        End If
            End Select

            Return DTTablaGrid
        Catch ex As Exception
            ' Any failure is shown with its stack trace, and the function then returns Nothing.
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Cargar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Finds the predefined Consulta row for this user and form, stores its IdConsulta in the field
    ''' and returns NombreForm_NombreConsulta. If there are several matches, the first row is used.
    ''' If there is none, Rows(0) throws, so the message is shown and "0" is returned.
    ''' </summary>
    Public Function ProcedimientoCargar(ByVal nombreForm As String, ByVal idusuario As Integer) As String
        Try
            Dim DTProcedimiento As New DataTable
            'Buscar Procedimiento Predefinido
            Dim CadenaSQL1 As String = "SELECT IdConsulta,  NombreForm + '_' +  NombreConsulta  FROM Consulta " & _
                                       " WHERE idUsuario=" & idusuario & _
                                       " AND NombreForm='" & Replace(nombreForm, "'", "''") & "'" & _
                                       " AND PREDEFINIDA=1"
            DTProcedimiento = Conexion.CargarDataTable(CadenaSQL1, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            ' Set before the return so the caller can read the id as soon as this call ends.
            IDConsultaProcPredefinido = CType(DTProcedimiento.Rows(0)(0).ToString, Integer)
            Return DTProcedimiento.Rows(0)(1).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Procedimiento Cargar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return "0"
        End Try
    End Function
    ''' <summary>
    ''' Reads the procedure's source, drops and re-executes it, then asks sp_MSdependencies for the
    ''' objects it uses and rebuilds columns for each.
    ''' </summary>
    Private Sub TablasDelSelect(ByVal NombreProc As String)
        Try

            Dim DTProcedimiento As New DataTable
            Dim DTTablasProcedimiento As New DataTable
            'Buscar el texto del procedimiento
            Dim CadenaSQL1 As String = "SELECT  syscomments.text" & _
                                        " FROM  sysobjects INNER JOIN" & _
                                        " syscomments ON sysobjects.id = syscomments.id " & _
                                        " WHERE (sysobjects.name = N'" & Replace(NombreProc, "'", "''") & "')"
            DTProcedimiento = Conexion.CargarDataTable(CadenaSQL1, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            'Concatenar las filas del procedimientos
            Dim textoProc As String = ""
            Dim I As Integer
            ' syscomments can split one procedure over several rows; they are joined in the order
            ' returned.
            For I = 0 To DTProcedimiento.Rows.Count - 1
                textoProc = textoProc & DTProcedimiento.Rows(I)(0).ToString
            Next
            ' The text is gathered before the drop, since dropping removes the syscomments rows;
            ' the same text is then run to create the procedure again.
            Conexion.EjecutarSQL("Drop procedure " & CitarIdentificador(NombreProc), DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            Conexion.EjecutarSQL(textoProc, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            'Buscar tablas del select
            DTTablasProcedimiento = Conexion.CargarDataTable("EXEC sp_MSdependencies '" & Replace(NombreProc, "'", "''") & "', null, 1053183", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            'concatenar tablas del porcedimiento
            For I = 0 To DTTablasProcedimiento.Rows.Count - 1
                ' The second column (index 1) of each dependency row is taken as the table name.
                BuscarColumnas(DTTablasProcedimiento.Rows(I)(1))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TablasDelSelect", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the id of the predefined ConDiseño row for this user, form and query, or -1 when
    ''' none exists. On an exception the value is never assigned, so after the message it returns 0.
    ''' </summary>
    Public Function TieneVista(ByVal IdUsuario As Integer, ByVal NombreForm As String, ByVal IdConsulta As Integer) As Integer
        Try
            Dim DTListaVista As New DataTable
            Dim CadenaSql As String = "SELECT  idcondiseño FROM ConDiseño WHERE idCfgUsuario=" & IdUsuario & " AND NombreFormulario='" & Replace(NombreForm, "'", "''") & "' AND idConsulta=" & IdConsulta & " AND Predefinida=1  "
            DTListaVista = Conexion.CargarDataTable(CadenaSql, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            If DTListaVista.Rows.Count > 0 Then
                Dim IDCondiseño As Integer = DTListaVista.Rows(0)(0)
                TieneVista = IDCondiseño
            Else
                TieneVista = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Tiene Vista Tabla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup keyed by the case name NombreCaso instead of a query id; -1 when none, 0 after a
    ''' caught exception.
    ''' </summary>
    Public Function TieneVista(ByVal IdUsuario As Integer, ByVal Caso As String, ByVal NombreForm As String) As Integer
        Try
            Dim DTListaVista As New DataTable
            Dim CadenaSql As String = "SELECT  idConDiseño FROM ConDiseño WHERE idCfgUsuario=" & IdUsuario & " AND NombreFormulario='" & Replace(NombreForm, "'", "''") & "' AND Predefinida=1AND NombreCaso ='" & Replace(Caso, "'", "''") & "'"
            DTListaVista = Conexion.CargarDataTable(CadenaSql, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            If DTListaVista.Rows.Count > 0 Then
                Dim IDCondiseño As Integer = DTListaVista.Rows(0)(0)
                TieneVista = IDCondiseño
            Else
                TieneVista = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Tiene Vista FICHA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Matches only on user and form, taking the first predefined row; -1 when none, 0 after a
    ''' caught exception.
    ''' </summary>
    Public Function TieneVista(ByVal IdUsuario As Integer, ByVal NombreForm As String) As Integer
        Try
            Dim DTListaVista As New DataTable
            Dim CadenaSql As String = "SELECT  idConDiseño FROM ConDiseño WHERE idCfgUsuario=" & IdUsuario & " AND NombreFormulario='" & Replace(NombreForm, "'", "''") & "' AND Predefinida=1"
            DTListaVista = Conexion.CargarDataTable(CadenaSql, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            If DTListaVista.Rows.Count > 0 Then
                Dim IDCondiseño As Integer = DTListaVista.Rows(0)(0)
                TieneVista = IDCondiseño
            Else
                TieneVista = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Tiene Vista FICHA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Procedures and plain SELECTs go through the text scan, while a table name goes straight to
    ''' BuscarColumnas. Any other type does nothing.
    ''' </summary>
    Private Sub BuscarTablasConsulta(ByVal DTConsulta As DataTable, ByVal TipoConsulta As tipoConsulta, ByVal ConsultaSQL As String, Optional ByVal ParamCaso As String = "")
        Try
            Select Case TipoConsulta

                Case tipoConsulta.P
                    BuscarTablasEnSelect(ConsultaSQL, ParamCaso, TipoConsulta)
                Case tipoConsulta.S
                    'TENGO QUE BUSCAR TODAS LAS TABLAS QUE CONTIENE 
                    BuscarTablasEnSelect(ConsultaSQL, ParamCaso, TipoConsulta)
                Case tipoConsulta.T
                    Dim NombreTabla As String = ConsultaSQL
                    BuscarColumnas(NombreTabla)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Cargar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' For P or FormTABLA, NombreProc is a procedure name whose source text is scanned; for S it is
    ''' the SELECT text itself.
    ''' </summary>
    Private Sub BuscarTablasEnSelect(ByVal NombreProc As String, ByVal ParamCaso As String, ByVal TipoConsulta As tipoConsulta)
        Try
            Dim I, J, inicio As Integer
            Dim CadenaSQL1 As String
            Dim textoStoredProcedure As String
            Select Case TipoConsulta
                Case tipoConsulta.P, tipoConsulta.FormTABLA

                    Dim DTProcedimiento As New DataTable
                    'Buscar el texto del procedimiento
                    CadenaSQL1 = "SELECT  syscomments.text" & _
                                " FROM  sysobjects INNER JOIN" & _
                                " syscomments ON sysobjects.id = syscomments.id " & _
                                " WHERE (sysobjects.name = N'" & Replace(NombreProc, "'", "''") & "')"
                    DTProcedimiento = Conexion.CargarDataTable(CadenaSQL1, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
                    'Concatenar las filas del procedimientos
                    textoStoredProcedure = ""
                    For I = 0 To DTProcedimiento.Rows.Count - 1
                        textoStoredProcedure = textoStoredProcedure & DTProcedimiento.Rows(I)(0).ToString
                    Next
                    'BUSCAr la tabla con el CASO
                    If ParamCaso <> "" Then
                        ' With a case value, only the part from its first occurrence up to the
                        ' next "@caso" is kept, or to the end if none follows. So only that branch
                        ' of the procedure is scanned for tables.
                        inicio = InStr(textoStoredProcedure, ParamCaso)
                        J = InStr(inicio, textoStoredProcedure, "@caso")
                        If J > 0 Then
                            textoStoredProcedure = Mid(textoStoredProcedure, inicio, J - inicio)
                        Else
                            textoStoredProcedure = Mid(textoStoredProcedure, inicio)
                        End If
                    End If
                Case tipoConsulta.S
                    textoStoredProcedure = NombreProc
                Case Else
                    textoStoredProcedure = "REVISAR PARAMETROS"
            End Select

            ' I = 1 marks the first pass, which starts at the first FROM; later passes start at
            ' each JOIN. The loop ends when no further JOIN is found and InStr returns 0.
            I = 1
            Dim textoFinal As String
            Dim nombreTablaSeleccionada As String
            While (I > 0)
                If I = 1 Then
                    I = InStr(I, textoStoredProcedure, "FROM")
                    ' Only 75 characters from the keyword are examined, so the table name and the
                    ' keyword after it must fall inside that window.
                    textoFinal = Mid(textoStoredProcedure, I, 75)
                    ' First pass: in "FROM Clientes INNER JOIN ..." INNER is at 15, so J = 10.
                    ' Mid(textoFinal,5,10) gives " Clientes ", which becomes "Clientes".
                    J = BuscarUnionTablas(textoFinal)
                Else
                    textoFinal = Mid(textoStoredProcedure, I, 75)
                    ' Later passes: in "JOIN Pedidos ON ..." ON is at 14, so J = 10. Mid gives "
                    ' Pedidos O", and BuscarNombreTabla drops that last character, leaving
                    ' "Pedidos".
                    J = BuscarPalabraON(textoFinal)
                End If

                If J > 0 Then
                    nombreTablaSeleccionada = BuscarNombreTabla(Mid(textoFinal, 5, J))
                Else
                    ' With no join keyword, the name ends before WHERE, else before GROUP, else
                    ' before ORDER, else at the window's end. For "FROM Clientes WHERE x", WHERE
                    ' at 15 gives " Clientes ".
                    Dim Posicion As Integer = InStr(textoFinal, "WHERE")
                    If Posicion > 0 Then
                        nombreTablaSeleccionada = BuscarNombreTabla(Mid(textoFinal, 5, Posicion - 5))
                    Else
                        Dim PosicionGroup As Integer = InStr(textoFinal, "GROUP")
                        If PosicionGroup > 0 Then
                            nombreTablaSeleccionada = BuscarNombreTabla(Mid(textoFinal, 5, PosicionGroup - 5))
                        Else
                            Dim PosicionOrder As Integer = InStr(textoFinal, "ORDER")
                            If PosicionOrder > 0 Then
                                nombreTablaSeleccionada = BuscarNombreTabla(Mid(textoFinal, 5, PosicionOrder - 5))
                            Else
                                nombreTablaSeleccionada = BuscarNombreTabla(Mid(textoFinal, 5))
                            End If
                        End If
                    End If
                End If
                BuscarColumnas(nombreTablaSeleccionada)
                ' Searching from I + 1 keeps the same JOIN from being found again.
                I = InStr(I + 1, textoStoredProcedure, "JOIN")
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Cargar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Splits on dots and brackets each non-empty part, doubling any "]". For example,
    ''' "dbo.Mi]Tabla" becomes "[dbo].[Mi]]Tabla]".
    ''' </summary>
    Private Function CitarIdentificador(ByVal nombre As String) As String
        Dim partes As String() = nombre.Split("."c)
        For k As Integer = 0 To partes.Length - 1
            Dim parte As String = partes(k).Trim()
            ' Already bracketed parts are unwrapped and unescaped first, so "[dbo]" stays "[dbo]"
            ' rather than becoming "[[dbo]]]".
            If parte.Length >= 2 AndAlso parte.StartsWith("[") AndAlso parte.EndsWith("]") Then
                parte = parte.Substring(1, parte.Length - 2).Replace("]]", "]")
            End If
            If parte <> "" Then
                partes(k) = "[" & parte.Replace("]", "]]") & "]"
            Else
                ' Empty parts stay empty, so "db..t" becomes "[db]..[t]".
                partes(k) = ""
            End If
        Next
        Return String.Join(".", partes)
    End Function
    ''' <summary>
    ''' Returns the position of the first "ON" minus 4, which is the span length the caller's
    ''' Mid(textoFinal,5,J) needs; 0 when ON is absent.
    ''' </summary>
    Private Function BuscarPalabraON(ByVal Texto As String) As Integer
        Try
            Dim I As Integer = InStr(Texto, "ON")
            If I > 0 Then I = I - 4
            Return I
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Cargar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Strips CR, LF, tab and space anywhere in the text. The loop stops at Len - 1, so the last
    ''' character is never kept; callers' spans end with a space or the O of ON. Empty input returns
    ''' "".
    ''' </summary>
    Private Function BuscarNombreTabla(ByVal TextoFinal As String) As String
        Try
            Dim caracter, nombreTablaSeleccionada As String
            Dim ii As Integer
            nombreTablaSeleccionada = ""
            For ii = 1 To Len(TextoFinal) - 1
                caracter = Mid(TextoFinal, ii, 1)
                Select Case caracter
                    Case Chr(13)
                    Case Chr(10)
                    Case Chr(9)
                    Case Chr(32)
                    Case Else
                        nombreTablaSeleccionada = nombreTablaSeleccionada & caracter
                End Select
            Next
            ' Everything up to the first underscore is dropped: "dbo_Clientes" becomes "Clientes"
            ' and "Mi_Tabla_X" becomes "Tabla_X".
            ii = InStr(nombreTablaSeleccionada, "_")

            If ii > 0 Then
                nombreTablaSeleccionada = Right(nombreTablaSeleccionada, Len(nombreTablaSeleccionada) - ii)

            End If

            Return nombreTablaSeleccionada

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Buscar Nombre Tabla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Uses INNER if present, else LEFT, else RIGHT, even when another keyword comes earlier.
    ''' Subtracting 5 makes the caller's span end on the space before the keyword; 0 means none was
    ''' found.
    ''' </summary>
    Private Function BuscarUnionTablas(ByVal Texto As String) As Integer
        Try
            Dim I As Integer = InStr(Texto, "INNER")
            If I = 0 Then
                I = InStr(Texto, "LEFT")
                If I = 0 Then
                    I = InStr(Texto, "RIGHT")
                    If I > 0 Then I = I - 5
                Else
                    I = I - 5
                End If
            Else
                I = I - 5
            End If
            Return I
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Buscar Union Tablas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Every column of the table is first removed from the view. Only columns with a non-empty
    ''' extended property description are added back, as new columns captioned with that description
    ''' and formatted by their type code.
    ''' </summary>
    Private Sub BuscarColumnas(ByVal NombreTabla As String)
        Try
            Dim DTColumnasDeTabla As New DataTable
            Dim DTDescripcion As New DataTable
            Dim IdBandGrilla As Integer
            IdBandGrilla = 0
            ' Rows come in the table's column order; column 0 is the name and column 2 the type
            ' code used for formatting.
            DTColumnasDeTabla = Conexion.CargarDataTable("SELECT  syscolumns.name, syscolumns.prec, syscolumns.xusertype " & _
                                                " FROM    sysobjects INNER JOIN" & _
                                                " syscolumns ON sysobjects.id = syscolumns.id " & _
                                                " WHERE   (sysobjects.name = N'" & Replace(NombreTabla, "'", "''") & "')" & _
                                                " ORDER BY syscolumns.colorder", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            Dim I As Integer
            For I = 0 To DTColumnasDeTabla.Rows.Count - 1
                'Quito la Columna de la vista si existe
                VistaActual.Columns.Remove(VistaActual.Columns(DTColumnasDeTabla.Rows(I)(0).ToString))
                ' Lists dbo-schema column properties of this table, filtered to this column with a
                ' non-empty value. Rows(0)(3) is the property value, used as the caption.
                DTDescripcion = Conexion.CargarDataTable("SELECT   *   FROM   ::fn_listextendedproperty (NULL, 'user', 'dbo','table'  ,'" & Replace(NombreTabla, "'", "''") & "', 'column', null)" & _
                    "   WHERE Value <>''   AND ObjName='" & Replace(DTColumnasDeTabla.Rows(I)(0).ToString, "'", "''") & "'" & _
                    " ORDER BY objtype", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)

                If DTDescripcion.Rows.Count > 0 Then
                    Dim col As New DevExpress.XtraGrid.Columns.GridColumn
                    ' Counts only added columns, so VisibleIndex runs 1, 2, 3 in table order,
                    ' skipping columns without a description.
                    IdBandGrilla = IdBandGrilla + 1
                    col.Caption = DTDescripcion.Rows(0)(3).ToString
                    col.FieldName = DTColumnasDeTabla.Rows(I)(0).ToString
                    col.Name = DTColumnasDeTabla.Rows(I)(0).ToString
                    col.Visible = True
                    col.BestFit()
                    col.OptionsColumn.ShowCaption = True
                    ' Each listed type code gets a display format; any other code keeps the
                    ' column's default format.
                    Select Case CType(DTColumnasDeTabla.Rows(I)(2), Integer)
                        Case 104
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                        Case 61
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                            col.DisplayFormat.FormatString = "dd/MM/yyyy"
                        Case 58
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                            col.DisplayFormat.FormatString = "dd/MM/yyyy"
                        Case 62
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                            col.DisplayFormat.FormatString = "0.00,#.##"
                        Case 56
                            'Este caso es para los enteros
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    End Select
                    VistaActual.Columns.Add(col)
                    ' VisibleIndex is set once the column belongs to the view.
                    col.VisibleIndex = IdBandGrilla
                    VistaActual.VisibleColumns.Contains(col)
                End If
            Next
            ' Refreshes the view and grid once, after all of this table's columns are in place.
            VistaActual.RefreshEditor(True)
            GC.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source.ToString & vbCrLf & vbCrLf & ex.GetBaseException.ToString & vbCrLf & ex.StackTrace.ToString, "Cargar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
