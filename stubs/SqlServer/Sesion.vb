' One client session: a PostgreSQL connection, the current database (a schema) and the T-SQL interpreter.
' Batches, procedures and functions run statement by statement; results go to the TDS writer.
Imports System.IO
Imports Npgsql

Public Class Sesion
    Public Shared CadenaPg As String
    Public Shared ReadOnly PorDefecto As New Object   ' EXEC p DEFAULT
    Public Shared Traza As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRAZA") IsNot Nothing  ' log each translated statement
    Public Pg As NpgsqlConnection
    Public Base As String = "master"
    Public Salida As EscritorTds                      ' Nothing when loading scripts
    Public FilasAfectadas As Long
    Private nivelProc As Integer
    Private sinCuenta As Boolean                      ' SET NOCOUNT ON
    Private funciones As HashSet(Of String)           ' scalar functions of the current database
    Private mapaNombres As Dictionary(Of String, String)  ' lower-case column name -> as written in CREATE TABLE
    Private mapaLeido As Boolean                            ' mapaNombres read during this statement
    Private ultimoSql As String

    Public Sub New(salida As EscritorTds)
        Me.Salida = salida
        ' a data source of its own: types are read anew, so a database made again (reset) is seen as it is now
        Pg = NpgsqlDataSource.Create(CadenaPg & ";Pooling=false;Command Timeout=0").OpenConnection()
        ' Date strings are read day first for the whole session, and SET DATEFORMAT or SET
        ' LANGUAGE change nothing because Opcion ignores them; SQL Server reads dates according to
        ' those settings.
        NoConsulta("SET datestyle = 'ISO, DMY'")
        Usar("master")
    End Sub

    Public Sub Usar(db As String)
        Dim esquema = db.ToLowerInvariant
        If Filas("SELECT 1 FROM pg_namespace WHERE nspname = " & Traductor.Literal(esquema)).Count = 0 Then
            Throw New ErrorSql(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
        End If
        NoConsulta("SET search_path = " & Traductor.Ident(esquema, True) & ", tsql, public")
        Base = esquema : funciones = Nothing : mapaNombres = Nothing
    End Sub

    ' ---- entry points: a batch from a client, an RPC, a script file

    Public Sub EjecutarLote(texto As String)
        Try
            Ejecutar(Analizador.Analizar(texto), Variables())
            Salida.Hecho(&HFD, 0, 0, 0)
        Catch ex As Exception
            Fallo(ex, &HFD)
        End Try
    End Sub

    Public Sub EjecutarRpc(nombre As String, args As List(Of KeyValuePair(Of String, Object)))
        Try
            Dim r = Procedimiento(nombre, args)
            Salida.ReturnStatus(If(r Is Nothing, 0, Convert.ToInt32(r)))
            Salida.Hecho(&HFE, 0, 0, 0)
        Catch ex As Exception
            Fallo(ex, &HFE)
        End Try
    End Sub

    Private Sub Fallo(ex As Exception, token As Byte)
        Console.Error.WriteLine("error: " & ex.Message & If(TypeOf ex Is PostgresException, " | sql: " & Corto(ultimoSql), ""))
        nivelProc = 0
        Salida.Fallo(ex, token)
    End Sub

    ' Runs a script file (GO-separated batches); returns the number of failed batches.
    Public Function Cargar(archivo As String) As Integer
        Dim errores = 0
        For Each lote In Lexico.Lotes(File.ReadAllText(archivo))
            Try
                Ejecutar(Analizador.Analizar(lote), Variables())
            Catch ex As Exception
                errores += 1
                Console.Error.WriteLine(Path.GetFileName(archivo) & ": " & ex.Message & vbLf & "  en: " & lote.Trim.Split(vbLf)(0) &
                                        If(TypeOf ex Is PostgresException, vbLf & "  sql: " & Corto(ultimoSql), ""))
            End Try
        Next
        NoConsulta("SELECT tsql.resincronizar(a.attrelid) FROM pg_attribute a WHERE a.attidentity <> '' AND a.attnum > 0")
        Return errores
    End Function

    Private Shared Function Corto(s As String) As String
        Return If(s.Length > 600, s.Substring(0, 600) & "...", s)
    End Function

    Private Shared Function Variables() As Dictionary(Of String, Variable)
        Return New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    End Function

    ' ---- statements; the result: 0 go on, 1 RETURN, 2 BREAK, 3 CONTINUE

    Private Function Ejecutar(lista As List(Of Sentencia), vars As Dictionary(Of String, Variable)) As Integer
        For Each s In lista
            Dim r = Uno(s, vars)
            If r <> 0 Then Return r
        Next
        Return 0
    End Function

    Private Function Uno(s As Sentencia, vars As Dictionary(Of String, Variable)) As Integer
        Select Case s.Tipo
            Case "BLOQUE"
                Return Ejecutar(s.Hijos, vars)
            Case "IF"
                If Condicion(s.Toks, vars) Then Return Uno(s.Hijos(0), vars)
                If s.Hijos.Count > 1 Then Return Uno(s.Hijos(1), vars)
            Case "WHILE"
                While Condicion(s.Toks, vars)
                    Dim r = Uno(s.Hijos(0), vars)
                    If r = 1 Then Return 1
                    If r = 2 Then Exit While
                End While
            Case "TRY"
                Try
                    Return Uno(s.Hijos(0), vars)
                Catch ex As Exception When s.Hijos.Count > 1
                    Return Uno(s.Hijos(1), vars)
                End Try
            Case "DECLARE"
                ' Table variables and cursors are refused here with error 102, while SQL Server
                ' supports both.
                If s.TipoVar.Count = 0 OrElse s.TipoVar(0).Es("TABLE", "CURSOR") Then Throw New ErrorSql(102, "DECLARE " & s.Nombre & ": table variables and cursors are not supported.")
                Dim tipo = Traductor.MapearTipo(s.TipoVar, 0)
                vars(s.Nombre) = New Variable(tipo, If(s.Toks.Count > 0, Convertir(Evaluar(s.Toks, vars), tipo), Nothing))
            Case "SET"
                Dim v = VariableDe(s.Nombre, vars)
                Dim expr = New Traductor(Me, vars).Traducir(s.Toks)
                If s.Texto <> "=" Then expr = Traductor.Literal(v.Valor) & " " & s.Texto.Substring(0, 1) & " (" & expr & ")"
                v.Valor = Convertir(Valor("SELECT " & expr), v.Tipo)
            Case "OPCION"
                Opcion(s.Toks, vars)
            Case "EXEC"
                Exec(s, vars)
            Case "RETURN"
                vars("@@RETURN") = New Variable("", If(s.Toks.Count > 0, Evaluar(s.Toks, vars), Nothing))
                Return 1
            Case "BREAK"
                Return 2
            Case "CONTINUE"
                Return 3
            Case "USE"
                Dim vieja = Base
                Usar(s.Nombre)
                If Salida IsNot Nothing Then Salida.CambioEntorno(1, s.Nombre, vieja)
            Case "MODULO"
                GuardarModulo(s.Texto)
            Case "PRINT"
                Dim texto = Convert.ToString(Evaluar(s.Toks, vars))
                If Salida Is Nothing Then Console.WriteLine(texto) Else Salida.Mensaje(&HAB, 0, 0, texto)
            Case "ERROR"                                        ' RAISERROR (msg, severity, state, args...)
                Dim partes = Trozos(s.Toks.GetRange(1, s.Toks.Count - 2))
                Dim texto = Convert.ToString(Evaluar(partes(0), vars))
                For k = 3 To partes.Count - 1
                    texto = New Text.RegularExpressions.Regex("%[-+ 0#]*\d*[dsiu]").Replace(texto, Convert.ToString(Evaluar(partes(k), vars)).Replace("$", "$$"), 1)
                Next
                ' Every RAISERROR is thrown as error 50000 whatever its severity, and only the %d,
                ' %s, %i and %u placeholders are filled. SQL Server instead sends severity 10 or
                ' lower as an informational message and carries on, and it reads a numeric first
                ' argument as the number of a stored message.
                Throw New ErrorSql(50000, texto)
            Case "SQL"
                Sql(s.Toks, vars)
        End Select
        Return 0
    End Function

    Private Function VariableDe(nombre As String, vars As Dictionary(Of String, Variable)) As Variable
        Dim v As Variable = Nothing
        If Not vars.TryGetValue(nombre, v) Then Throw New ErrorSql(137, "Must declare the scalar variable """ & nombre & """.")
        Return v
    End Function

    Private Function Evaluar(t As List(Of Token), vars As Dictionary(Of String, Variable)) As Object
        Return Valor("SELECT " & New Traductor(Me, vars).Traducir(t))
    End Function

    Private Function Condicion(t As List(Of Token), vars As Dictionary(Of String, Variable)) As Boolean
        Return CInt(Valor("SELECT CASE WHEN " & New Traductor(Me, vars).Traducir(t) & " THEN 1 ELSE 0 END")) = 1
    End Function

    ' SET NOCOUNT, SET IDENTITY_INSERT t ON|OFF (then the identity goes on after the highest value); others ignored.
    Private Sub Opcion(t As List(Of Token), vars As Dictionary(Of String, Variable))
        If t.Count < 3 Then Return
        If t(1).Es("NOCOUNT") Then sinCuenta = t(2).Es("ON")
        If t(1).Es("IDENTITY_INSERT") Then
            Dim tabla = New Traductor(Me, vars).Traducir(t.GetRange(2, t.Count - 3))
            NoConsulta("SELECT tsql.resincronizar(" & Traductor.Literal(tabla) & "::regclass)")
        End If
    End Sub

    ' A plain SQL statement (DDL translated apart); rows go to the client or into SELECT @v = ... variables.
    Private Sub Sql(t As List(Of Token), vars As Dictionary(Of String, Variable))
        Dim tr As New Traductor(Me, vars)
        mapaLeido = False
        Dim uno = t(0).Texto.ToUpperInvariant, dos = If(t.Count > 1, t(1).Texto.ToUpperInvariant, "")
        Dim lista As List(Of String)
        If uno = "CREATE" AndAlso dos = "TABLE" Then
            lista = tr.CrearTabla(t)
        ElseIf uno = "ALTER" AndAlso dos = "TABLE" Then
            lista = tr.AlterarTabla(t)
            If lista.Count = 0 Then Return
        ElseIf (uno = "CREATE" OrElse uno = "DROP") AndAlso dos = "DATABASE" Then
            Dim esquema = t(2).Texto.ToLowerInvariant
            lista = If(uno = "CREATE", {"CREATE SCHEMA " & Traductor.Ident(esquema, True)},
                       {"DROP SCHEMA " & Traductor.Ident(esquema, True) & " CASCADE", "DELETE FROM tsql.modulos WHERE esquema = " & Traductor.Literal(esquema)}).ToList
        ElseIf uno = "DROP" AndAlso t(1).Es("PROC", "PROCEDURE", "FUNCTION", "TRIGGER") Then
            BorrarModulos(t)
            Return
        ElseIf uno = "CREATE" AndAlso t.FindIndex(Function(x) x.Es("INDEX")) > 0 AndAlso t.FindIndex(Function(x) x.Es("INDEX")) < 4 Then
            lista = New List(Of String) From {tr.TraducirFiltrado(t)}
        ElseIf uno = "GRANT" OrElse uno = "DENY" OrElse uno = "REVOKE" Then
            Return
        Else
            lista = New List(Of String) From {tr.Traducir(t)}
        End If
        If Array.IndexOf({"SELECT", "INSERT", "UPDATE", "DELETE"}, uno) < 0 OrElse (uno = "SELECT" AndAlso t.Any(Function(x) x.Es("INTO"))) Then mapaNombres = Nothing
        ultimoSql = lista(0)
        If Traza Then Console.WriteLine("[" & Base & "] " & Corto(String.Join("; ", lista)))
        Dim datos As List(Of Object()) = Nothing, tipos As Type() = Nothing, nombres As String() = Nothing
        Using cmd As New NpgsqlCommand(lista(0), Pg), rd = cmd.ExecuteReader()
            If rd.FieldCount > 0 Then
                datos = Leer(rd)
                tipos = Enumerable.Range(0, rd.FieldCount).Select(Function(k) rd.GetFieldType(k)).ToArray
                nombres = Enumerable.Range(0, rd.FieldCount).Select(Function(k) rd.GetName(k)).ToArray
            End If
            FilasAfectadas = If(datos Is Nothing, Math.Max(rd.RecordsAffected, 0), datos.Count)
        End Using
        If datos Is Nothing Then
            Dim cmdTds = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, uno)
            Hecho(FilasAfectadas, If(cmdTds >= 0, &HC3 + cmdTds, 0), cmdTds >= 0 OrElse uno = "SELECT")
        ElseIf tr.Asignaciones IsNot Nothing Then
            For k = 0 To tr.Asignaciones.Count - 1
                Dim v = VariableDe(tr.Asignaciones(k), vars)
                If datos.Count > 0 Then v.Valor = Convertir(datos.Last()(k), v.Tipo)
            Next
        ElseIf Salida IsNot Nothing Then
            Salida.Resultado(NombresSalida(tr.Nombres, nombres), tipos, datos)
            Hecho(datos.Count, &HC1, True)
        End If
        For k = 1 To lista.Count - 1
            NoConsulta(lista(k))
        Next
        ' SELECT ... INTO, CREATE VIEW: the new columns keep the names as written in the select list
        If uno = "CREATE" AndAlso tr.Destino IsNot Nothing Then NoConsulta("COMMENT ON VIEW " & tr.Destino & " IS " & Traductor.Literal(tr.NombreDestino))
        If tr.Destino IsNot Nothing AndAlso tr.Nombres IsNot Nothing AndAlso Not tr.Nombres.Contains(Nothing) Then
            Dim cols = Filas("SELECT attname FROM pg_attribute WHERE attnum > 0 AND attrelid = " & Traductor.Literal(tr.Destino) & "::regclass ORDER BY attnum")
            For k = 0 To Math.Min(cols.Count, tr.Nombres.Count) - 1
                If tr.Nombres(k) <> "" Then NoConsulta("COMMENT ON COLUMN " & tr.Destino & "." & Traductor.Ident(CStr(cols(k)(0)), True) & " IS " & Traductor.Literal(tr.Nombres(k)))
            Next
        End If
    End Sub

    Private Sub Hecho(n As Long, cmd As Integer, cuenta As Boolean)
        If Salida IsNot Nothing Then Salida.Hecho(If(nivelProc > 0, &HFF, &HFD), 1 Or If(cuenta AndAlso Not sinCuenta, &H10, 0), cmd, n)
    End Sub

    ' Result names as SQL Server gives them: as written in the select list, "" for an expression without alias,
    ' and for * the names written in CREATE TABLE.
    Private Function NombresSalida(lista As List(Of String), pg As String()) As String()
        Dim n = pg.Length
        If lista IsNot Nothing AndAlso Not lista.Contains(Nothing) AndAlso lista.Count = n Then Return lista.ToArray
        Dim r(n - 1) As String
        Dim desde = 0, hasta = n                                 ' the fields that * stands for
        If lista IsNot Nothing AndAlso lista.Contains(Nothing) Then
            desde = Math.Min(lista.IndexOf(Nothing), n)
            hasta = Math.Max(desde, n - (lista.Count - 1 - lista.LastIndexOf(Nothing)))
            lista.CopyTo(0, r, 0, desde)
            lista.CopyTo(lista.Count - (n - hasta), r, hasta, n - hasta)
        End If
        For c = desde To hasta - 1
            r(c) = Original(pg(c))
        Next
        Return r
    End Function

    ' The written name of a column (lower case in PostgreSQL); the catalog is read again once per statement if missing.
    Private Function Original(nombre As String) As String
        Dim r As String = Nothing
        For vuelta = 1 To 2
            If mapaNombres Is Nothing Then
                mapaNombres = New Dictionary(Of String, String)
                mapaLeido = True
                For Each f In Filas("SELECT a.attname, split_part(col_description(a.attrelid, a.attnum), '|', 1) FROM pg_attribute a " &
                                    "JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace " &
                                    "WHERE n.nspname = current_schema() AND a.attnum > 0 AND col_description(a.attrelid, a.attnum) IS NOT NULL")
                    mapaNombres(CStr(f(0))) = CStr(f(1))
                Next
            End If
            If mapaNombres.TryGetValue(nombre, r) Then Return r
            If mapaLeido Then Exit For
            mapaNombres = Nothing
        Next
        Return nombre
    End Function

    ' ---- procedures and functions

    Private Sub Exec(s As Sentencia, vars As Dictionary(Of String, Variable))
        If s.Nombre Is Nothing Then   ' EXEC (@sql)
            Ejecutar(Analizador.Analizar(Convert.ToString(Evaluar(s.Toks, vars))), Variables())
            Return
        End If
        Dim args As New List(Of KeyValuePair(Of String, Object))
        For Each a In s.Args
            Dim nombre As String = Nothing, k = 0
            If a.Count > 2 AndAlso a(0).Tipo = "V"c AndAlso a(1).EsSimbolo("=") Then nombre = a(0).Texto : k = 2
            Dim e = a.GetRange(k, a.Count - k)
            ' The OUTPUT keyword is dropped, so the argument passes its value only. Nothing copies
            ' the parameter's final value back into the caller's variable, which SQL Server does
            ' for OUTPUT arguments.
            If e.Count > 1 AndAlso e.Last.Es("OUTPUT", "OUT") Then e.RemoveAt(e.Count - 1)
            Dim valor As Object
            If e.Count = 1 AndAlso e(0).Es("DEFAULT") Then
                valor = PorDefecto
            ElseIf e.Count = 1 AndAlso e(0).Tipo = "P"c AndAlso Not e(0).Es("NULL") Then
                valor = e(0).Texto                                   ' EXEC p abc: an unquoted string
            ElseIf e.Count = 1 AndAlso e(0).Tipo = "C"c Then
                valor = e(0).Texto
            Else
                valor = Evaluar(e, vars)
            End If
            args.Add(New KeyValuePair(Of String, Object)(nombre, valor))
        Next
        Dim r = Procedimiento(s.Nombre, args)
        If s.Texto IsNot Nothing Then VariableDe(s.Texto, vars).Valor = r
        If nivelProc = 0 AndAlso Salida IsNot Nothing Then
            Salida.ReturnStatus(If(r Is Nothing, 0, Convert.ToInt32(r)))
            Salida.Hecho(&HFE, 1, 0, 0)
        End If
    End Sub

    Public Function Procedimiento(nombre As String, args As List(Of KeyValuePair(Of String, Object))) As Object
        Dim corto = nombre.Split("."c).Last()
        Select Case corto.ToLowerInvariant
            Case "sp_executesql" : Return EjecutarSqlParametrizado(args)
            Case "sp_msdependencies" : Return Dependencias(args)
            Case "sp_addextendedproperty", "sp_updateextendedproperty" : Return Propiedad(args)
        End Select
        Return Modulo(TextoModulo(corto, "P"), args)
    End Function

    Private Function TextoModulo(nombre As String, tipo As String) As String
        Dim f = Filas("SELECT texto FROM tsql.modulos WHERE esquema = " & Traductor.Literal(Base) & " AND nombre = " & Traductor.Literal(nombre))
        If f.Count = 0 Then Throw New ErrorSql(2812, "Could not find stored procedure '" & nombre & "'.")
        Return CStr(f(0)(0))
    End Function

    ' Runs a CREATE PROCEDURE/FUNCTION text with the given arguments (by name, or by position when unnamed).
    Private Function Modulo(texto As String, args As List(Of KeyValuePair(Of String, Object))) As Object
        Dim t = Lexico.Tokenizar(texto)
        Dim k = If(t(1).Es("OR"), 3, 1)
        Dim esFuncion = t(k).Es("FUNCTION")
        Dim nombre = t(k + 1).Texto
        k += 2
        While t(k).EsSimbolo(".")
            nombre = t(k + 1).Texto : k += 2
        End While
        If t(k).EsSimbolo(";") Then k += 2                    ' proc;1
        Dim params As New List(Of Token)
        Dim fin = k
        If t(k).EsSimbolo("(") Then
            Dim prof = 0
            Do
                If t(fin).EsSimbolo("(") Then prof += 1
                If t(fin).EsSimbolo(")") Then prof -= 1
                fin += 1
            Loop While prof > 0
            params = t.GetRange(k + 1, fin - k - 2)
        Else
            While Not t(fin).Es("AS", "RETURNS", "WITH") : fin += 1 : End While
            params = t.GetRange(k, fin - k)
        End If
        While Not t(fin).Es("AS") : fin += 1 : End While
        Dim cuerpo = texto.Substring(t(fin).Fin)
        Dim vars = Variables()
        Dim posicion = 0
        For Each p In Trozos(params)
            Dim igual = p.FindIndex(Function(x) x.EsSimbolo("="))
            Dim finTipo = p.FindIndex(1, Function(x) x.EsSimbolo("=") OrElse x.Es("OUTPUT", "OUT", "READONLY"))
            If finTipo < 0 Then finTipo = p.Count
            If p.Count > 1 AndAlso p(1).Es("AS") Then p.RemoveAt(1) : finTipo -= 1 : igual -= If(igual > 0, 1, 0)
            Dim tipo = Traductor.MapearTipo(p.GetRange(1, finTipo - 1), 0)
            Dim valor As Object = PorDefecto
            Dim dado = args.FindIndex(Function(a) a.Key IsNot Nothing AndAlso a.Key.Equals(p(0).Texto, StringComparison.OrdinalIgnoreCase))
            If dado < 0 AndAlso posicion < args.Count AndAlso args(posicion).Key Is Nothing Then dado = posicion
            If dado >= 0 Then valor = args(dado).Value
            posicion += 1
            If valor Is PorDefecto Then
                If igual < 0 Then Throw New ErrorSql(201, "Procedure or function '" & nombre & "' expects parameter '" & p(0).Texto & "', which was not supplied.")
                Dim fd = p.FindIndex(igual, Function(x) x.Es("OUTPUT", "OUT", "READONLY"))
                valor = Evaluar(p.GetRange(igual + 1, If(fd < 0, p.Count, fd) - igual - 1), vars)
            End If
            vars(p(0).Texto) = New Variable(tipo, Convertir(valor, tipo))
        Next
        ' No limit on nesting depth is checked, whereas SQL Server stops nested procedure and
        ' function calls at 32 levels with an error.
        nivelProc += 1
        Dim cuenta = sinCuenta
        Try
            Ejecutar(Analizador.Analizar(cuerpo, False), vars)
        Finally
            nivelProc -= 1 : sinCuenta = cuenta
        End Try
        If vars.ContainsKey("@@RETURN") Then Return vars("@@RETURN").Valor
        Return If(esFuncion, Nothing, 0)
    End Function

    Private Shared Function Trozos(t As List(Of Token)) As List(Of List(Of Token))
        Dim r As New List(Of List(Of Token)), actual As New List(Of Token), prof = 0
        For Each x In t
            If x.EsSimbolo("(") Then prof += 1
            If x.EsSimbolo(")") Then prof -= 1
            If prof = 0 AndAlso x.EsSimbolo(",") Then
                r.Add(actual) : actual = New List(Of Token)
            Else
                actual.Add(x)
            End If
        Next
        If actual.Count > 0 Then r.Add(actual)
        Return r
    End Function

    Private Sub GuardarModulo(texto As String)
        Dim t = Lexico.Tokenizar(texto)
        Dim k = If(t(1).Es("OR"), 3, 1)
        Dim cambio = t(0).Es("ALTER") OrElse t(1).Es("OR")
        If cambio Then texto = "CREATE" & texto.Substring(t(k - 1).Fin)
        Dim tipo = If(t(k).Es("FUNCTION"), "FN", If(t(k).Es("TRIGGER"), "TR", "P"))
        Dim nombre = t(k + 1).Texto
        Dim m = k + 1
        While m + 2 < t.Count AndAlso t(m + 1).EsSimbolo(".")
            m += 2 : nombre = t(m).Texto
        End While
        Dim clave = " WHERE esquema = " & Traductor.Literal(Base) & " AND nombre = " & Traductor.Literal(nombre)
        If Not cambio AndAlso Filas("SELECT 1 FROM tsql.modulos" & clave).Count > 0 Then
            Throw New ErrorSql(2714, "There is already an object named '" & nombre & "' in the database.")
        End If
        NoConsulta("DELETE FROM tsql.modulos" & clave)
        NoConsulta("INSERT INTO tsql.modulos (esquema, nombre, tipo, texto) VALUES (" & Traductor.Literal(Base) & ", " &
                   Traductor.Literal(nombre) & ", '" & tipo & "', " & Traductor.Literal(texto) & ")")
        funciones = Nothing
    End Sub

    Private Sub BorrarModulos(t As List(Of Token))
        Dim siExiste = t(2).Es("IF")
        For Each nombre In Trozos(t.GetRange(If(siExiste, 4, 2), t.Count - If(siExiste, 4, 2)))
            Dim n = nombre.Last.Texto
            Dim clave = " WHERE esquema = " & Traductor.Literal(Base) & " AND nombre = " & Traductor.Literal(n)
            If Not siExiste AndAlso Filas("SELECT 1 FROM tsql.modulos" & clave).Count = 0 Then
                Throw New ErrorSql(3701, "Cannot drop the procedure '" & n & "', because it does not exist or you do not have permission.")
            End If
            NoConsulta("DELETE FROM tsql.modulos" & clave)
        Next
        funciones = Nothing
    End Sub

    Public Function EsFuncion(nombre As String) As Boolean
        If funciones Is Nothing Then
            funciones = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each f In Filas("SELECT nombre::text FROM tsql.modulos WHERE tipo = 'FN' AND esquema = " & Traductor.Literal(Base))
                funciones.Add(CStr(f(0)))
            Next
        End If
        Return funciones.Contains(nombre)
    End Function

    ' A user scalar function called with constant arguments: run it here, put its value in the query.
    Public Function LlamarFuncion(nombre As String, args As List(Of String)) As String
        Dim valores = If(args.Count = 0, New Object() {}, Filas("SELECT " & String.Join(", ", args))(0))
        Dim lista = valores.Select(Function(v) New KeyValuePair(Of String, Object)(Nothing, If(TypeOf v Is DBNull, Nothing, v))).ToList
        Return Traductor.Literal(Modulo(TextoModulo(nombre, "FN"), lista))
    End Function

    ' sp_executesql @stmt, @params, @p1 = v1, ...
    Private Function EjecutarSqlParametrizado(args As List(Of KeyValuePair(Of String, Object))) As Object
        Dim vars = Variables()
        If args.Count > 1 AndAlso args(1).Value IsNot Nothing Then
            Dim posicion = 2
            For Each p In Trozos(Lexico.Tokenizar(CStr(args(1).Value)))
                Dim fin = p.FindIndex(1, Function(x) x.EsSimbolo("=") OrElse x.Es("OUTPUT", "OUT"))
                Dim tipo = Traductor.MapearTipo(p.GetRange(1, If(fin < 0, p.Count, fin) - 1), 0)
                Dim dado = args.FindIndex(Function(a) a.Key IsNot Nothing AndAlso a.Key.Equals(p(0).Texto, StringComparison.OrdinalIgnoreCase))
                If dado < 0 AndAlso posicion < args.Count Then dado = posicion
                vars(p(0).Texto) = New Variable(tipo, If(dado >= 0, Convertir(args(dado).Value, tipo), Nothing))
                posicion += 1
            Next
        End If
        nivelProc += 1
        Try
            Ejecutar(Analizador.Analizar(CStr(args(0).Value)), vars)
        Finally
            nivelProc -= 1
        End Try
        ' The parameter variables are discarded when the call returns, so an OUTPUT parameter
        ' declared in @params never sends its value back to the caller's variable. SQL Server's
        ' sp_executesql does send it back.
        Return 0
    End Function

    ' sp_MSdependencies 'proc': the tables a procedure names (column 1 is the table name).
    Private Function Dependencias(args As List(Of KeyValuePair(Of String, Object))) As Object
        Dim tablas As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each f In Filas("SELECT name::text FROM tsql.sysobjects WHERE xtype = 'U'")
            tablas(CStr(f(0))) = CStr(f(0))
        Next
        Dim datos As New List(Of Object())
        Dim vistas As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each t In Lexico.Tokenizar(TextoModulo(CStr(args(0).Value), "P"))
            If t.EsNombre AndAlso tablas.ContainsKey(t.Texto) AndAlso vistas.Add(t.Texto) Then
                ' Any word in the procedure text that matches a user table name counts as a
                ' dependency. Each row has type 8, owner dbo and sequence 1, not the real owner or
                ' the dependency order SQL Server reports.
                datos.Add({8, tablas(t.Texto), "dbo", 1})
            End If
        Next
        If Salida IsNot Nothing Then
            Salida.Resultado({"oType", "oObjName", "oOwner", "oSequence"}, {GetType(Integer), GetType(String), GetType(String), GetType(Integer)}, datos)
            Hecho(datos.Count, &HC1, True)
        End If
        Return 0
    End Function

    ' sp_addextendedproperty @name, @value, 'user', 'dbo', 'table', @tabla [, 'column', @columna]
    Private Function Propiedad(args As List(Of KeyValuePair(Of String, Object))) As Object
        Dim claves = {"@name", "@value", "@level0type", "@level0name", "@level1type", "@level1name", "@level2type", "@level2name"}
        Dim v(7) As Object
        For k = 0 To args.Count - 1
            Dim p = If(args(k).Key Is Nothing, k, Array.FindIndex(claves, Function(c) c.Equals(args(k).Key, StringComparison.OrdinalIgnoreCase)))
            If p >= 0 AndAlso p < 8 Then v(p) = args(k).Value
        Next
        Dim clave = "esquema = " & Traductor.Literal(Base) & " AND tabla = " & Traductor.Literal(v(5)) & " AND columna IS NOT DISTINCT FROM " &
                    Traductor.Literal(v(7)) & "::citext AND nombre = " & Traductor.Literal(v(0))
        ' The property is deleted and then inserted again, so adding one that already exists
        ' replaces it, and updating one that is missing creates it. SQL Server's
        ' sp_addextendedproperty fails on an existing property and sp_updateextendedproperty fails
        ' on a missing one. The level type arguments in v(2), v(4) and v(6) are collected but
        ' never checked.
        NoConsulta("DELETE FROM tsql.propiedades WHERE " & clave)
        NoConsulta("INSERT INTO tsql.propiedades VALUES (" & Traductor.Literal(Base) & ", " & Traductor.Literal(v(5)) & ", " &
                   Traductor.Literal(v(7)) & ", " & Traductor.Literal(v(0)) & ", " & Traductor.Literal(Convert.ToString(v(1))) & ")")
        Return 0
    End Function

    ' ---- values and PostgreSQL access

    ' A value to the type of the variable or parameter it goes into (texts to dates as SQL Server reads them: dd/mm/yyyy).
    Private Function Convertir(v As Object, tipo As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If tipo = "smallint" Then
            If TypeOf v Is String Then
                If CStr(v).Trim.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1S
                If CStr(v).Trim.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0S
            End If
            Return If(Convert.ToDecimal(v, inv) <> 0, 1S, 0S)
        End If
        If tipo = "integer" Then Return Convert.ToInt32(v, inv)
        If tipo = "bigint" Then Return Convert.ToInt64(v, inv)
        If tipo.StartsWith("numeric") Then Return Convert.ToDecimal(v, inv)
        If tipo = "double precision" OrElse tipo = "real" Then Return Convert.ToDouble(v, inv)
        If tipo.StartsWith("timestamp") OrElse tipo = "date" Then
            If TypeOf v Is String Then Return Valor("SELECT " & Traductor.Literal(v) & "::timestamp")
            Return Convert.ToDateTime(v, inv)
        End If
        If tipo = "citext" Then
            If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", inv)
            If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
            Return Convert.ToString(v, inv)
        End If
        Return v
    End Function

    Private Function Leer(rd As NpgsqlDataReader) As List(Of Object())
        Dim r As New List(Of Object())
        While rd.Read()
            Dim f(rd.FieldCount - 1) As Object
            rd.GetValues(f)
            r.Add(f)
        End While
        Return r
    End Function

    Public Function Filas(sql As String) As List(Of Object())
        ultimoSql = sql
        Using cmd As New NpgsqlCommand(sql, Pg), rd = cmd.ExecuteReader()
            Return Leer(rd)
        End Using
    End Function

    Private Function Valor(sql As String) As Object
        Dim f = Filas(sql)
        If f.Count = 0 OrElse TypeOf f(0)(0) Is DBNull Then Return Nothing
        Return f(0)(0)
    End Function

    Public Sub NoConsulta(sql As String)
        ultimoSql = sql
        Using cmd As New NpgsqlCommand(sql, Pg)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
