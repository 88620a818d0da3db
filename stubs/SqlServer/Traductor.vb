' Translates one T-SQL statement into PostgreSQL: names (db.dbo.t, [x], case folded), literals, variables,
' T-SQL functions, TOP, SELECT lists (alias = expr, SELECT @v = ...), and CREATE/ALTER TABLE.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class Traductor
    Private ses As Sesion
    Private vars As Dictionary(Of String, Variable)
    Private toks As List(Of Token)
    Private enSet As Boolean, enInto As Boolean
    Private noComparar As Integer = -1                   ' the token after "alias =" in a select list
    Private fuentes As List(Of String)         ' the column each aliased item of the first SELECT names ("" if none)
    Private hayUnion As Boolean, enOrdenUnion As Boolean
    Public Nombres As List(Of String)          ' output names of the first top-level SELECT (Nothing for *)
    Public Asignaciones As List(Of String)     ' SELECT @v = ...: the variables, in order
    Public Destino As String, NombreDestino As String   ' SELECT ... INTO, CREATE VIEW: the new table or view

    Private Shared ReadOnly ReservadasPg As New HashSet(Of String) From {
        "limit", "offset", "analyse", "analyze", "array", "both", "leading", "trailing", "only", "placing", "returning",
        "symmetric", "asymmetric", "variadic", "window", "lateral", "initially", "verbose", "do"}
    Private Shared ReadOnly FinLista As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "FROM", "INTO", "WHERE", "GROUP", "HAVING", "ORDER", "UNION", "EXCEPT", "INTERSECT", "FOR", "OPTION"}
    Private Shared ReadOnly Comparadores As String() = {"=", "<>", "!=", "<", ">", "<=", ">="}
    Private Shared ReadOnly PartesFecha As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"yy", "year"}, {"yyyy", "year"}, {"year", "year"}, {"qq", "quarter"}, {"q", "quarter"}, {"quarter", "quarter"},
        {"mm", "month"}, {"m", "month"}, {"month", "month"}, {"dy", "doy"}, {"y", "doy"}, {"dayofyear", "doy"},
        {"dd", "day"}, {"d", "day"}, {"day", "day"}, {"wk", "week"}, {"ww", "week"}, {"week", "week"},
        {"dw", "dow"}, {"w", "dow"}, {"weekday", "dow"}, {"hh", "hour"}, {"hour", "hour"}, {"mi", "minute"}, {"n", "minute"},
        {"minute", "minute"}, {"ss", "second"}, {"s", "second"}, {"second", "second"}, {"ms", "millisecond"}, {"millisecond", "millisecond"}}

    Public Sub New(ses As Sesion, vars As Dictionary(Of String, Variable))
        Me.ses = ses : Me.vars = vars
    End Sub

    Public Function Traducir(t As List(Of Token)) As String
        If t.Count > 0 AndAlso t(0).Es("UPDATE") Then t = UpdateDesde(t)
        Return Trozo(t, True)
    End Function

    ' UPDATE t SET ... FROM t [a] INNER JOIN x ON c ... WHERE w  =>  UPDATE t [AS a] SET ... FROM x WHERE c AND (w)
    ' (PostgreSQL would join a second copy of t). Other UPDATE ... FROM forms stay as written.
    Private Shared Function UpdateDesde(t As List(Of Token)) As List(Of Token)
        If t.Count < 4 Then Return t
        Dim k = 1
        While k + 2 < t.Count AndAlso t(k + 1).EsSimbolo(".") : k += 2 : End While
        Dim objetivo = t(k).Texto
        Dim desde = -1, donde = t.Count, prof = 0
        For m = k + 1 To t.Count - 1
            If t(m).EsSimbolo("(") Then prof += 1
            If t(m).EsSimbolo(")") Then prof -= 1
            If prof = 0 AndAlso desde < 0 AndAlso t(m).Es("FROM") Then desde = m
            If prof = 0 AndAlso desde >= 0 AndAlso t(m).Es("WHERE") Then donde = m : Exit For
        Next
        If desde < 0 Then Return t
        Dim e = desde + 1
        While e + 2 < t.Count AndAlso t(e + 1).EsSimbolo(".") : e += 2 : End While
        Dim otro = If(e + 1 < donde AndAlso t(e + 1).EsNombre AndAlso Not t(e + 1).Es("INNER", "JOIN", "AS"), t(e + 1), Nothing)
        If e + 2 < donde AndAlso t(e + 1).Es("AS") Then otro = t(e + 2) : e += 1
        If Not t(e).Texto.Equals(objetivo, StringComparison.OrdinalIgnoreCase) AndAlso
           Not (otro IsNot Nothing AndAlso otro.Texto.Equals(objetivo, StringComparison.OrdinalIgnoreCase)) Then Return t
        Dim resto = t.GetRange(e + If(otro Is Nothing, 1, 2), donde - e - If(otro Is Nothing, 1, 2))
        Dim tablas As New List(Of Token), conds As New List(Of Token)
        Dim i = 0
        While i < resto.Count
            If resto(i).Es("INNER") Then i += 1
            If Not resto(i).Es("JOIN") Then Return t                     ' LEFT JOIN, CROSS JOIN...: as written
            Dim sobre = resto.FindIndex(i, Function(x) x.Es("ON"))
            Dim fin = resto.FindIndex(sobre, Function(x) x.Es("INNER", "JOIN", "LEFT", "RIGHT", "FULL", "CROSS"))
            If fin < 0 Then fin = resto.Count
            If tablas.Count > 0 Then tablas.Add(New Token("S"c, ",", 0, 0))
            tablas.AddRange(resto.GetRange(i + 1, sobre - i - 1))
            If conds.Count > 0 Then conds.Add(New Token("P"c, "AND", 0, 0))
            conds.Add(New Token("S"c, "(", 0, 0)) : conds.AddRange(resto.GetRange(sobre + 1, fin - sobre - 1)) : conds.Add(New Token("S"c, ")", 0, 0))
            i = fin
        End While
        Dim r = t.GetRange(0, k + 1)
        If otro IsNot Nothing Then r.Add(New Token("P"c, "AS", 0, 0)) : r.Add(otro)
        r.AddRange(t.GetRange(k + 1, desde - k - 1))
        If tablas.Count > 0 Then r.Add(New Token("P"c, "FROM", 0, 0)) : r.AddRange(tablas)
        If conds.Count > 0 OrElse donde < t.Count Then r.Add(New Token("P"c, "WHERE", 0, 0))
        r.AddRange(conds)
        If donde < t.Count Then
            If conds.Count > 0 Then r.Add(New Token("P"c, "AND", 0, 0))
            r.Add(New Token("S"c, "(", 0, 0)) : r.AddRange(t.GetRange(donde + 1, t.Count - donde - 1)) : r.Add(New Token("S"c, ")", 0, 0))
        End If
        Return r
    End Function


    Private Function Trozo(t As List(Of Token), Optional arriba As Boolean = False) As String
        Dim guardado = toks
        toks = t
        Try
            Return Nivel(0, t.Count, arriba)
        Finally
            toks = guardado
        End Try
    End Function

    ' Tokens a..b-1 at one parenthesis level.
    Private Function Nivel(a As Integer, b As Integer, arriba As Boolean) As String
        Dim sb As New List(Of String)
        Dim limite As String = Nothing, limiteEn = -1
        Dim i = a
        While i < b
            If i = limiteEn AndAlso limite IsNot Nothing Then sb.Add("LIMIT " & limite) : limite = Nothing
            Dim t = toks(i)
            Select Case t.Tipo
                Case "S"c
                    Select Case t.Texto
                        Case "("
                            Dim j = Cierre(toks, i)
                            sb.Add("(" & Nivel(i + 1, j, False) & ")")
                            i = j
                        Case "::"
                        Case "!<" : sb.Add(">=")
                        Case "!>" : sb.Add("<=")
                        Case Else : sb.Add(t.Texto)
                    End Select
                Case "C"c
                    ' a blank compared with a number or date is 0 or 1900-01-01 in SQL Server (type tsql.blanco)
                    sb.Add(If(Comparado(i) AndAlso t.Texto.Trim = "", "''::tsql.blanco", Literal(t.Texto, Comparado(i))))
                Case "D"c : sb.Add(t.Texto)
                Case "X"c : sb.Add("'\x" & t.Texto & "'::bytea")
                Case "V"c : sb.Add(ValorVariable(t.Texto, Comparado(i)))
                Case Else
                    Dim sig = If(i + 1 < b, toks(i + 1), New Token("S"c, "", 0, 0))
                    Select Case If(t.Tipo = "P"c, t.Texto.ToUpperInvariant, "")
                        Case "SELECT"
                            i = ListaSelect(i, b, arriba, sb, limite, limiteEn)
                            Continue While
                        ' LIKE always matches without regard to case here, unlike SQL Server,
                        ' where case sensitivity follows the collation of the operands.
                        Case "LIKE" : sb.Add("ILIKE")
                        ' A COLLATE clause is skipped together with its collation name, so it has
                        ' no effect here, unlike SQL Server, which compares and sorts by the
                        ' collation named.
                        Case "COLLATE" : i += 1
                        Case "INSERT"
                            sb.Add("INSERT")
                            If Not sig.Es("INTO") Then sb.Add("INTO")
                        Case "DELETE"
                            sb.Add("DELETE")
                            If Not sig.Es("FROM") AndAlso Not (i > 0 AndAlso toks(i - 1).Es("ON")) Then sb.Add("FROM")
                        Case "INTO"
                            sb.Add("INTO")
                            If sig.Texto.StartsWith("#") AndAlso Not (i > 0 AndAlso toks(i - 1).Es("INSERT")) Then sb.Add("TEMP")
                            enInto = arriba AndAlso toks(0).Es("SELECT")
                        Case "SET"
                            sb.Add("SET")
                            enSet = toks(0).Es("UPDATE")
                        Case "VIEW"
                            sb.Add("VIEW") : enInto = arriba AndAlso toks(0).Es("CREATE")
                        Case "FROM", "WHERE"
                            sb.Add(t.Texto) : enSet = False
                        Case "UNION", "EXCEPT", "INTERSECT"
                            sb.Add(t.Texto) : hayUnion = hayUnion OrElse arriba
                        Case "ORDER"
                            ' ORDER BY of a UNION may name the column behind an alias of the first SELECT, as
                            ' SQL Server allows; PostgreSQL takes only output names, so it becomes its position.
                            sb.Add(t.Texto) : enOrdenUnion = arriba AndAlso hayUnion
                        Case "WITH"
                            ' Table hints such as NOLOCK, UPDLOCK or INDEX are dropped whole in
                            ' this stub, so they change nothing, unlike SQL Server, which applies
                            ' their locking or index choice.
                            If sig.EsSimbolo("(") AndAlso i + 2 < b AndAlso toks(i + 2).Es("NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "NOWAIT", "TABLOCK", "INDEX") Then
                                i = Cierre(toks, i + 1)
                            Else
                                sb.Add(t.Texto)
                            End If
                        Case Else
                            i = Nombre(i, b, sb)
                            Continue While
                    End Select
            End Select
            i += 1
        End While
        If limite IsNot Nothing Then sb.Add("LIMIT " & limite)
        Return String.Join(" ", sb)
    End Function

    ' SELECT [DISTINCT] [TOP n] list: TOP becomes LIMIT at the end of this SELECT; aliases and assignments.
    Private Function ListaSelect(i As Integer, b As Integer, arriba As Boolean, sb As List(Of String), ByRef limite As String, ByRef limiteEn As Integer) As Integer
        sb.Add("SELECT")
        Dim k = i + 1
        If k < b AndAlso toks(k).Es("DISTINCT", "ALL") Then sb.Add(toks(k).Texto) : k += 1
        If k < b AndAlso toks(k).Es("TOP") Then
            k += 1
            If toks(k).EsSimbolo("(") Then
                Dim j = Cierre(toks, k)
                limite = Nivel(k + 1, j, False) : k = j + 1
            Else
                limite = Nivel(k, k + 1, False) : k += 1
            End If
            ' TOP n PERCENT discards the limit here, so every row comes back, unlike SQL Server,
            ' which returns only that percentage of the rows.
            If k < b AndAlso toks(k).Es("PERCENT") Then limite = Nothing : k += 1
            ' WITH TIES is skipped, so the plain LIMIT cuts off rows that tie with the last one
            ' under ORDER BY, unlike SQL Server, which returns those tied rows as well.
            If k + 1 < b AndAlso toks(k).Es("WITH") AndAlso toks(k + 1).Es("TIES") Then k += 2
            limiteEn = b
            Dim m = k
            While m < b
                If toks(m).EsSimbolo("(") Then m = Cierre(toks, m)
                If toks(m).Es("UNION", "EXCEPT", "INTERSECT") Then limiteEn = m : Exit While
                m += 1
            End While
        End If
        Dim fin = k
        While fin < b
            If toks(fin).EsSimbolo("(") Then fin = Cierre(toks, fin)
            If toks(fin).Tipo = "P"c AndAlso FinLista.Contains(toks(fin).Texto) Then Exit While
            fin += 1
        End While
        Dim items As New List(Of String), lista As New List(Of String), asig As New List(Of String), origen As New List(Of String)
        For Each r In Argumentos(k, fin)
            Dim p = r(0), q = r(1)
            origen.Add("")
            If q = p Then
                items.Add("") : lista.Add("")
            ElseIf q - p > 2 AndAlso toks(p).Tipo = "V"c AndAlso toks(p + 1).EsSimbolo("=") Then
                asig.Add(toks(p).Texto) : items.Add(Nivel(p + 2, q, False)) : lista.Add("")
            ElseIf q - p > 2 AndAlso (toks(p).EsNombre OrElse toks(p).Tipo = "C"c) AndAlso toks(p + 1).EsSimbolo("=") Then
                noComparar = p + 2
                items.Add(Nivel(p + 2, q, False) & " AS " & Ident(toks(p).Texto, True)) : lista.Add(toks(p).Texto)
            ElseIf q - p > 2 AndAlso toks(q - 2).Es("AS") Then
                items.Add(Nivel(p, q - 2, False) & " AS " & Ident(toks(q - 1).Texto, True)) : lista.Add(toks(q - 1).Texto)
                If toks(q - 3).EsNombre AndAlso (q - p = 3 OrElse toks(q - 4).EsSimbolo(".")) Then origen(origen.Count - 1) = toks(q - 3).Texto
            ElseIf q - p >= 2 AndAlso AliasImplicito(toks(q - 1), toks(q - 2)) Then
                items.Add(Nivel(p, q - 1, False) & " AS " & Ident(toks(q - 1).Texto, True)) : lista.Add(toks(q - 1).Texto)
            Else
                items.Add(Nivel(p, q, False))
                If toks(q - 1).EsSimbolo("*") Then
                    lista.Add(Nothing)
                ElseIf toks(q - 1).EsNombre AndAlso (q - p = 1 OrElse toks(q - 2).EsSimbolo(".")) Then
                    lista.Add(toks(q - 1).Texto)
                Else
                    lista.Add("")
                End If
            End If
        Next
        sb.Add(String.Join(", ", items))
        If arriba AndAlso Nombres Is Nothing Then
            Nombres = lista
            fuentes = origen
            If asig.Count > 0 Then Asignaciones = asig
        End If
        Return fin
    End Function

    Private Shared Function AliasImplicito(ultimo As Token, previo As Token) As Boolean
        If Not (ultimo.Tipo = "N"c OrElse ultimo.Tipo = "C"c OrElse (ultimo.Tipo = "P"c AndAlso Not ultimo.Es("END", "NULL"))) Then Return False
        If previo.Tipo = "S"c Then Return previo.Texto = ")"
        Return Not previo.Es("AND", "OR", "NOT", "IS", "LIKE", "THEN", "ELSE", "WHEN", "CASE", "AS", "DISTINCT", "IN", "BETWEEN", "SELECT", "TOP", "ALL")
    End Function

    ' A name chain (db.dbo.table.column, [x].[y]), or a function call.
    Private Function Nombre(i As Integer, b As Integer, sb As List(Of String)) As Integer
        If enOrdenUnion AndAlso fuentes IsNot Nothing AndAlso Not (i + 1 < b AndAlso toks(i + 1).EsSimbolo(".")) AndAlso
           Not Nombres.Any(Function(n) String.Equals(n, toks(i).Texto, StringComparison.OrdinalIgnoreCase)) Then
            Dim pos = fuentes.FindIndex(Function(f) String.Equals(f, toks(i).Texto, StringComparison.OrdinalIgnoreCase))
            If pos >= 0 Then sb.Add(CStr(pos + 1)) : Return i + 1
        End If
        Dim partes As New List(Of Token) From {toks(i)}
        Dim k = i + 1
        While k + 1 < b AndAlso toks(k).EsSimbolo(".")
            If toks(k + 1).EsNombre Then
                partes.Add(toks(k + 1)) : k += 2
            ElseIf toks(k + 1).EsSimbolo(".") Then
                partes.Add(Nothing) : k += 1
            Else
                Exit While
            End If
        End While
        Dim p0 = partes(0).Texto.ToLowerInvariant
        If p0 <> "sys" AndAlso p0 <> "information_schema" Then
            If partes.Count >= 4 Then partes.RemoveAt(0)
            If partes.Count = 3 AndAlso (partes(1) Is Nothing OrElse partes(1).Texto.Equals("dbo", StringComparison.OrdinalIgnoreCase)) Then
                partes.RemoveAt(1)
            ElseIf partes.Count >= 2 AndAlso partes(0).Texto.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                partes.RemoveAt(0)
            End If
        End If
        Dim esTabla = i > 0 AndAlso toks(i - 1).Es("INTO", "TABLE", "JOIN", "FROM", "UPDATE", "REFERENCES")
        If k < b AndAlso toks(k).EsSimbolo("(") AndAlso Not esTabla Then Return Funcion(partes(partes.Count - 1), k, sb)
        Dim texto = String.Join(".", partes.Select(Function(x) Ident(x.Texto, x.Tipo = "N"c)))
        If k + 1 < b AndAlso toks(k).EsSimbolo(".") AndAlso toks(k + 1).EsSimbolo("*") Then texto &= ".*" : k += 2
        ' UPDATE t SET t.col = ...: PostgreSQL takes no table name there
        If enSet AndAlso partes.Count > 1 AndAlso k < b AndAlso toks(k).EsSimbolo("=") AndAlso (toks(i - 1).Es("SET") OrElse toks(i - 1).EsSimbolo(",")) Then
            texto = Ident(partes.Last.Texto, partes.Last.Tipo = "N"c)
        End If
        sb.Add(texto)
        If enInto Then Destino = texto : NombreDestino = partes.Last.Texto : enInto = False
        Return k
    End Function

    Private Function Funcion(nom As Token, k As Integer, sb As List(Of String)) As Integer
        Dim j = Cierre(toks, k)
        Dim args = Argumentos(k + 1, j)
        Dim n = nom.Texto.ToLowerInvariant
        Select Case n
            Case "isnull"
                ' ISNULL(x, '') takes the type of x (tsql.isnull): PostgreSQL's coalesce would read '' as x's type
                Dim blanco = args.Count = 2 AndAlso args(1)(1) = args(1)(0) + 1 AndAlso toks(args(1)(0)).Tipo = "C"c AndAlso toks(args(1)(0)).Texto.Trim = ""
                sb.Add(If(blanco, "tsql.isnull(", "coalesce(") & Nivel(k + 1, j, False) & ")")
            Case "count" : sb.Add("CAST(count(" & Nivel(k + 1, j, False) & ") AS integer)")
            Case "char", "nchar" : sb.Add("chr(" & Nivel(k + 1, j, False) & ")")
            Case "datalength" : sb.Add("octet_length(" & Nivel(k + 1, j, False) & ")")
            Case "iif"
                sb.Add("CASE WHEN " & Nivel(args(0)(0), args(0)(1), False) & " THEN " & Nivel(args(1)(0), args(1)(1), False) & " ELSE " & Nivel(args(2)(0), args(2)(1), False) & " END")
            Case "cast"
                Dim c = j - 1
                While c > k AndAlso Not toks(c).Es("AS") : c -= 1 : End While
                sb.Add(Conversion(toks.GetRange(c + 1, j - c - 1), Nivel(k + 1, c, False), Nothing))
            Case "convert"
                Dim tipo = toks.GetRange(args(0)(0), args(0)(1) - args(0)(0))
                sb.Add(Conversion(tipo, Nivel(args(1)(0), args(1)(1), False), If(args.Count > 2, Nivel(args(2)(0), args(2)(1), False), Nothing)))
            Case "datepart", "datename", "dateadd", "datediff"
                Dim parte As String = Nothing
                If Not PartesFecha.TryGetValue(toks(k + 1).Texto, parte) Then parte = toks(k + 1).Texto.ToLowerInvariant
                sb.Add("tsql." & n & "('" & parte & "', " & Nivel(args(1)(0), j, False) & ")")
            Case Else
                If ses IsNot Nothing AndAlso ses.EsFuncion(n) Then
                    sb.Add(ses.LlamarFuncion(n, args.Select(Function(r) Nivel(r(0), r(1), False)).ToList))
                Else
                    sb.Add(Ident(nom.Texto, nom.Tipo = "N"c) & "(" & Nivel(k + 1, j, False) & ")")
                End If
        End Select
        Return j + 1
    End Function

    ' CAST / CONVERT; to text with a length it keeps that many characters, with a style it formats dates.
    Private Function Conversion(tipo As List(Of Token), expr As String, estilo As String) As String
        Dim largo = 0
        Dim pg = MapearTipo(tipo, largo)
        If pg <> "citext" Then Return "CAST(" & expr & " AS " & pg & ")"
        Dim s = If(estilo Is Nothing, "CAST(" & expr & " AS text)", "tsql.conv_txt(" & expr & ", " & estilo & ")")
        If largo > 0 Then s = "left(" & s & ", " & largo & ")"
        Return "CAST(" & s & " AS citext)"
    End Function

    ' T-SQL type to PostgreSQL; largo: length of a text type; info: syscolumns 'xusertype|prec|scale|length'.
    Public Shared Function MapearTipo(ts As List(Of Token), ByRef largo As Integer, Optional ByRef info As String = Nothing) As String
        Dim nombre = ts(0).Texto.ToLowerInvariant
        Dim nums = ts.Where(Function(x) x.Tipo = "D"c).Select(Function(x) CInt(x.Texto)).ToList
        Dim n1 = If(nums.Count > 0, nums(0), If(ts.Any(Function(x) x.Es("max")), -1, 0))
        Dim n2 = If(nums.Count > 1, nums(1), 0)
        Dim pg As String = "citext", xt = 231, prec = n1, lon = n1
        largo = 0
        Select Case nombre
            Case "int", "integer" : pg = "integer" : xt = 56 : prec = 10 : lon = 4
            Case "bigint" : pg = "bigint" : xt = 127 : prec = 19 : lon = 8
            Case "smallint" : pg = "integer" : xt = 52 : prec = 5 : lon = 2
            Case "tinyint" : pg = "integer" : xt = 48 : prec = 3 : lon = 1
            Case "bit" : pg = "smallint" : xt = 104 : prec = 1 : lon = 1
            Case "decimal", "numeric", "dec"
                If n1 <= 0 Then n1 = 18
                pg = "numeric(" & n1 & "," & n2 & ")" : xt = If(nombre = "numeric", 108, 106) : prec = n1 : lon = 17
            Case "money" : pg = "numeric(19,4)" : xt = 60 : prec = 19 : n2 = 4 : lon = 8
            Case "smallmoney" : pg = "numeric(10,4)" : xt = 122 : prec = 10 : n2 = 4 : lon = 4
            Case "float", "double" : pg = "double precision" : xt = 62 : prec = 53 : lon = 8
            Case "real" : pg = "real" : xt = 59 : prec = 24 : lon = 4
            Case "datetime" : pg = "timestamp(3)" : xt = 61 : prec = 23 : lon = 8
            Case "datetime2" : pg = "timestamp" : xt = 42 : prec = 27 : lon = 8
            Case "smalldatetime" : pg = "timestamp(0)" : xt = 58 : prec = 16 : lon = 4
            Case "date" : pg = "date" : xt = 40 : prec = 10 : lon = 3
            Case "time" : pg = "time" : xt = 41 : prec = 16 : lon = 5
            Case "uniqueidentifier" : pg = "uuid" : xt = 36 : prec = 0 : lon = 16
            Case "binary", "varbinary", "image", "timestamp", "rowversion"
                pg = "bytea"
                xt = If(nombre = "binary", 173, If(nombre = "image", 34, If(nombre = "varbinary", 165, 189)))
            Case Else
                largo = Math.Max(n1, 0)
                Dim tipos = {"char", "nchar", "varchar", "nvarchar", "text", "ntext", "xml", "sql_variant", "sysname"}
                Dim p = Array.IndexOf(tipos, nombre)
                xt = If(p >= 0, {175, 239, 167, 231, 35, 99, 241, 98, 231}(p), 231)
                If nombre.StartsWith("n") AndAlso n1 > 0 Then lon = 2 * n1
        End Select
        info = xt & "|" & prec & "|" & n2 & "|" & lon
        Return pg
    End Function

    ' ---- CREATE TABLE / ALTER TABLE: statements to run (the table, then comments keeping written names and types)

    Public Function CrearTabla(t As List(Of Token)) As List(Of String)
        toks = t
        Dim sb As New List(Of String)
        Dim k = Nombre(2, t.Count, sb)
        Dim tabla = sb(0), orig = t(k - 1).Texto
        Dim temporal = orig.StartsWith("#")
        Dim j = Cierre(t, k)
        Dim defs As New List(Of String), otras As New List(Of String)
        For Each r In Argumentos(k + 1, j)
            Dim d = Filtrar(t.GetRange(r(0), r(1) - r(0)))
            If d(0).Es("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                defs.Add(Trozo(d))
            Else
                defs.Add(Columna(d, tabla, otras))
            End If
        Next
        otras.Insert(0, "CREATE " & If(temporal, "TEMP ", "") & "TABLE " & tabla & " (" & String.Join(", ", defs) & ")")
        If temporal Then otras.RemoveAll(Function(x) x.StartsWith("COMMENT"))
        If Not temporal Then otras.Add("COMMENT ON TABLE " & tabla & " IS " & Literal(orig))
        otras.Add("SELECT tsql.poner_bits(" & Literal(tabla) & "::regclass)")
        Return otras
    End Function

    ' name type [IDENTITY(seed, step)] [NULL | NOT NULL | DEFAULT ... | PRIMARY KEY ...]
    Private Function Columna(d As List(Of Token), tabla As String, comentarios As List(Of String)) As String
        Dim k = 2
        If k < d.Count AndAlso d(k).EsSimbolo("(") Then k = Cierre(d, k) + 1
        Dim largo = 0, info = ""
        Dim pg = MapearTipo(d.GetRange(1, k - 1), largo, info)
        Dim resto = d.GetRange(k, d.Count - k)
        Dim identidad = ""
        Dim p = resto.FindIndex(Function(x) x.Es("IDENTITY"))
        If p >= 0 Then
            Dim inicio = "1", paso = "1", q = p
            If p + 1 < resto.Count AndAlso resto(p + 1).EsSimbolo("(") Then
                q = Cierre(resto, p + 1)
                Dim nums = resto.GetRange(p + 2, q - p - 2).Where(Function(x) x.Tipo = "D"c).ToList
                If nums.Count = 2 Then inicio = nums(0).Texto : paso = nums(1).Texto
            End If
            resto.RemoveRange(p, q - p + 1)
            identidad = " GENERATED BY DEFAULT AS IDENTITY (START WITH " & inicio & " INCREMENT BY " & paso & ")"
            If pg.StartsWith("numeric") Then pg = "bigint"
        End If
        Dim col = Ident(d(0).Texto, d(0).Tipo = "N"c)
        comentarios.Add("COMMENT ON COLUMN " & tabla & "." & col & " IS " & Literal(d(0).Texto & "|" & info))
        Return col & " " & pg & identidad & " " & Trozo(resto)
    End Function

    Public Function AlterarTabla(t As List(Of Token)) As List(Of String)
        Dim d = Filtrar(t)
        toks = d
        Dim sb As New List(Of String)
        Dim k = Nombre(2, d.Count, sb)
        Dim tabla = sb(0)
        Dim r As New List(Of String)
        If d(k).Es("ADD") AndAlso d(k + 1).Es("CONSTRAINT") AndAlso k + 3 < d.Count AndAlso d(k + 3).Es("DEFAULT") Then
            ' ADD CONSTRAINT name DEFAULT (value) FOR column
            Dim f = d.FindIndex(k, Function(x) x.Es("FOR"))
            r.Add("ALTER TABLE " & tabla & " ALTER COLUMN " & Ident(d(f + 1).Texto, True) & " SET DEFAULT " & Trozo(d.GetRange(k + 4, f - k - 4)))
        ElseIf d(k).Es("ADD") AndAlso Not d(k + 1).Es("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
            Dim cols As New List(Of String)
            For Each a In Argumentos(k + 1, d.Count)
                cols.Add("ADD COLUMN " & Columna(d.GetRange(a(0), a(1) - a(0)), tabla, r))
            Next
            r.Insert(0, "ALTER TABLE " & tabla & " " & String.Join(", ", cols))
            r.Add("SELECT tsql.poner_bits(" & Literal(tabla) & "::regclass)")
        ElseIf d(k).Es("ALTER") AndAlso d(k + 1).Es("COLUMN") Then
            Dim fin = d.FindIndex(k + 3, Function(x) x.Es("NULL", "NOT"))
            If fin < 0 Then fin = d.Count
            Dim def = Columna(d.GetRange(k + 2, fin - k - 2), tabla, r)
            Dim col = Ident(d(k + 2).Texto, d(k + 2).Tipo = "N"c)
            Dim pg = def.Substring(col.Length).Trim
            Dim cambio = "ALTER TABLE " & tabla & " ALTER COLUMN " & col & " TYPE " & pg & " USING " & col & "::" & pg
            If fin < d.Count Then cambio &= ", ALTER COLUMN " & col & If(d(fin).Es("NOT"), " SET", " DROP") & " NOT NULL"
            r.Insert(0, cambio)
        ElseIf Not d(k).Es("CHECK", "NOCHECK") Then
            r.Add(Trozo(d))
        End If
        Return r
    End Function

    ' CREATE INDEX and constraints: without the options PostgreSQL lacks (CLUSTERED, ASC, WITH (...), ON [PRIMARY]...).
    Public Function TraducirFiltrado(t As List(Of Token)) As String
        Return Trozo(Filtrar(t))
    End Function

    Private Shared Function Filtrar(d As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim k = 0
        While k < d.Count
            Dim x = d(k)
            Dim sig = If(k + 1 < d.Count, d(k + 1), New Token("S"c, "", 0, 0))
            ' ASC and DESC are dropped from index and key columns, so a column written DESC is
            ' indexed ascending here, unlike SQL Server, which keeps the written order.
            If x.Es("CLUSTERED", "NONCLUSTERED", "ASC", "DESC", "ROWGUIDCOL") Then
            ElseIf x.Es("COLLATE", "TEXTIMAGE_ON", "FILESTREAM_ON") Then
                k += 1
            ElseIf x.Es("ON") AndAlso sig.EsNombre AndAlso sig.Texto.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase) Then
                k += 1
            ElseIf x.Es("WITH") AndAlso sig.EsSimbolo("(") Then
                k = Cierre(d, k + 1)
            ElseIf x.Es("WITH") AndAlso sig.Es("CHECK", "NOCHECK") Then
                k += 1
            ElseIf x.Es("WITH") AndAlso sig.Es("FILLFACTOR") Then
                k += 3
            ElseIf x.Es("NOT") AndAlso sig.Es("FOR") Then
                k += 2
            Else
                r.Add(x)
            End If
            k += 1
        End While
        Return r
    End Function

    ' ---- helpers

    Private Shared Function Cierre(lista As List(Of Token), k As Integer) As Integer
        Dim prof = 0
        For m = k To lista.Count - 1
            If lista(m).EsSimbolo("(") Then prof += 1
            If lista(m).EsSimbolo(")") Then prof -= 1
            If prof = 0 Then Return m
        Next
        Throw New ErrorSql(102, "Incorrect syntax: missing ')'.")
    End Function

    ' Ranges {start, end} of the comma-separated pieces of a..b-1 (commas inside parentheses do not count).
    Private Function Argumentos(a As Integer, b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer())
        Dim ini = a, k = a
        While k < b
            If toks(k).EsSimbolo("(") Then k = Cierre(toks, k)
            If toks(k).EsSimbolo(",") Then r.Add({ini, k}) : ini = k + 1
            k += 1
        End While
        If b > ini Then r.Add({ini, b})
        Return r
    End Function

    ' A string next to a comparison: SQL Server ignores trailing blanks when comparing.
    Private Function Comparado(i As Integer) As Boolean
        If enSet OrElse i = noComparar Then Return False
        Return (i > 0 AndAlso toks(i - 1).Tipo = "S"c AndAlso Comparadores.Contains(toks(i - 1).Texto)) OrElse
               (i + 1 < toks.Count AndAlso toks(i + 1).Tipo = "S"c AndAlso Comparadores.Contains(toks(i + 1).Texto))
    End Function

    Private Function ValorVariable(nombre As String, recortar As Boolean) As String
        Select Case nombre.ToLowerInvariant
            Case "@@identity" : Return "tsql.scope_identity()"
            Case "@@rowcount" : Return If(ses Is Nothing, "0", ses.FilasAfectadas.ToString)
            ' @@ERROR, @@TRANCOUNT and @@NESTLEVEL are always 0 in this stub, unlike SQL Server,
            ' where they give the error number of the last statement, the count of open
            ' transactions and the depth of procedure nesting.
            Case "@@error", "@@trancount", "@@nestlevel" : Return "0"
            ' @@FETCH_STATUS is always -1 here, even after a successful FETCH, unlike SQL Server,
            ' which reports 0 for a fetch that returned a row.
            Case "@@fetch_status" : Return "(-1)"
            Case "@@spid" : Return "pg_backend_pid()"
            ' @@VERSION is fixed text in this stub, unlike SQL Server, which reports the version,
            ' build and platform of the running instance.
            Case "@@version" : Return "'Microsoft SQL Server (PostgreSQL stand-in)'"
            ' @@SERVERNAME is a fixed address here, unlike SQL Server, which gives the name of the
            ' local server instance.
            Case "@@servername" : Return "'127.0.0.1'"
        End Select
        Dim v As Variable = Nothing
        If vars Is Nothing OrElse Not vars.TryGetValue(nombre, v) Then Throw New ErrorSql(137, "Must declare the scalar variable """ & nombre & """.")
        If v.Valor Is Nothing AndAlso v.Tipo <> "" AndAlso v.Tipo <> "citext" Then Return "CAST(NULL AS " & v.Tipo & ")"
        Return Literal(v.Valor, recortar)
    End Function

    Public Shared Function Ident(s As String, comillas As Boolean) As String
        s = s.ToLowerInvariant
        If comillas OrElse ReservadasPg.Contains(s) OrElse Not Regex.IsMatch(s, "^[a-z_][a-z0-9_$]*$") Then Return """" & s.Replace("""", """""") & """"
        Return s
    End Function

    ' A .NET value as a PostgreSQL literal (strings stay untyped, so they take the type of what they meet).
    Public Shared Function Literal(v As Object, Optional recortar As Boolean = False) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
        Dim inv = CultureInfo.InvariantCulture
        If TypeOf v Is String Then
            Dim s = CStr(v)
            If recortar Then s = s.TrimEnd(" "c)
            Return "'" & s.Replace("'", "''") & "'"
        End If
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", inv) & "'::timestamp"
        If TypeOf v Is Byte() Then Return "'\x" & Convert.ToHexString(CType(v, Byte())) & "'::bytea"
        If TypeOf v Is Guid Then Return "'" & v.ToString & "'::uuid"
        If TypeOf v Is TimeSpan Then Return "'" & v.ToString & "'::time"
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return "CAST(" & CDbl(v).ToString("R", inv) & " AS double precision)"
        If TypeOf v Is Short Then Return "CAST(" & v.ToString & " AS smallint)"
        Dim n = Convert.ToString(v, inv)
        Return If(n.StartsWith("-"), "(" & n & ")", n)
    End Function
End Class
