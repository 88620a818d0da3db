' Parses a T-SQL batch into statements: finds where each statement ends (T-SQL needs no semicolons)
' and builds the control-flow tree (BEGIN...END, IF...ELSE, WHILE, TRY...CATCH).
Public Class Analizador
    Private toks As List(Of Token)
    Private src As String
    Private i As Integer

    Private Shared ReadOnly Inicios As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "ELSE", "WHILE", "BEGIN", "END", "RETURN",
        "EXEC", "EXECUTE", "PRINT", "USE", "CREATE", "ALTER", "DROP", "TRUNCATE", "BREAK", "CONTINUE", "RAISERROR",
        "COMMIT", "ROLLBACK", "SAVE", "GRANT", "DENY", "REVOKE", "GO"}

    ' lote: a client batch or script batch (may start with a procedure name, without EXEC); not a procedure body.
    Public Shared Function Analizar(texto As String, Optional lote As Boolean = True) As List(Of Sentencia)
        Dim a As New Analizador With {.src = texto, .toks = Lexico.Tokenizar(texto)}
        Dim lista As New List(Of Sentencia)
        ' A batch may start with a procedure name and its arguments, without EXEC.
        If lote AndAlso a.toks.Count > 0 AndAlso a.toks(0).Tipo = "P"c AndAlso Not Inicios.Contains(a.toks(0).Texto) AndAlso Not a.toks(0).Es("WITH") Then
            lista.Add(a.LeerExec())
        End If
        While a.i < a.toks.Count
            Dim s = a.Leer()
            If s IsNot Nothing Then lista.Add(s)
        End While
        Return lista
    End Function

    Private Function Tk(k As Integer) As Token
        Return If(i + k < toks.Count, toks(i + k), New Token("S"c, "", src.Length, src.Length))
    End Function

    Private Function LeerUna() As Sentencia
        Dim s As Sentencia = Nothing
        While s Is Nothing AndAlso i < toks.Count
            s = Leer()
        End While
        Return If(s, New Sentencia("NADA"))
    End Function

    Private Function LeerBloque() As Sentencia
        Dim b As New Sentencia("BLOQUE")
        While i < toks.Count AndAlso Not Tk(0).Es("END")
            Dim s = Leer()
            If s IsNot Nothing Then b.Hijos.Add(s)
        End While
        i += 1
        Return b
    End Function

    Private Function Leer() As Sentencia
        Dim t = Tk(0)
        Dim s As Sentencia
        If t.EsSimbolo(";") Then i += 1 : Return Nothing
        Select Case If(t.Tipo = "P"c, t.Texto.ToUpperInvariant, "")
            Case "BEGIN"
                ' BEGIN TRAN, BEGIN TRANSACTION or BEGIN DISTRIBUTED TRANSACTION, with an optional
                ' transaction name, is reduced to an empty NADA statement. SQL Server instead
                ' opens a transaction here.
                If Tk(1).Es("TRAN", "TRANSACTION", "DISTRIBUTED") Then
                    i += 2
                    If Tk(0).Es("TRAN", "TRANSACTION") Then i += 1
                    If Tk(0).EsNombre AndAlso Not Inicios.Contains(Tk(0).Texto) Then i += 1
                    Return New Sentencia("NADA")
                End If
                If Tk(1).Es("TRY") Then
                    s = New Sentencia("TRY")
                    i += 2 : s.Hijos.Add(LeerBloque()) : i += 1            ' END TRY
                    If Tk(0).Es("BEGIN") AndAlso Tk(1).Es("CATCH") Then i += 2 : s.Hijos.Add(LeerBloque()) : i += 1
                    Return s
                End If
                i += 1
                Return LeerBloque()
            Case "IF", "WHILE"
                s = New Sentencia(t.Texto.ToUpperInvariant)
                i += 1
                s.Toks = Resto(False)
                s.Hijos.Add(LeerUna())
                While Tk(0).EsSimbolo(";") : i += 1 : End While
                If s.Tipo = "IF" AndAlso Tk(0).Es("ELSE") Then i += 1 : s.Hijos.Add(LeerUna())
                Return s
            Case "DECLARE"
                Dim b As New Sentencia("BLOQUE")
                i += 1
                Do
                    Dim d As New Sentencia("DECLARE") With {.Nombre = Tk(0).Texto, .TipoVar = New List(Of Token)}
                    i += 1
                    If Tk(0).Es("AS") Then i += 1
                    While i < toks.Count AndAlso Not Tk(0).EsSimbolo("=") AndAlso Not Tk(0).EsSimbolo(",") AndAlso Not Tk(0).EsSimbolo(";") AndAlso
                          Not (Tk(0).Tipo = "P"c AndAlso Inicios.Contains(Tk(0).Texto))
                        d.TipoVar.Add(Tk(0)) : i += 1
                    End While
                    If Tk(0).EsSimbolo("=") Then i += 1 : d.Toks = Resto(False, True)
                    b.Hijos.Add(d)
                    If Not Tk(0).EsSimbolo(",") Then Exit Do
                    i += 1
                Loop
                Return b
            Case "SET"
                If Tk(1).Tipo = "V"c AndAlso Not Tk(1).Texto.StartsWith("@@") Then
                    s = New Sentencia("SET") With {.Nombre = Tk(1).Texto, .Texto = Tk(2).Texto}
                    i += 3
                    s.Toks = Resto(False)
                    Return s
                End If
                s = New Sentencia("OPCION")
                s.Toks = Resto(True)
                Return s
            Case "EXEC", "EXECUTE"
                i += 1
                Return LeerExec()
            Case "RETURN", "PRINT", "RAISERROR"
                s = New Sentencia(If(t.Es("RAISERROR"), "ERROR", t.Texto.ToUpperInvariant))
                i += 1
                s.Toks = Resto(False)
                Return s
            Case "USE"
                i += 2
                Return New Sentencia("USE") With {.Nombre = Tk(-1).Texto}
            Case "BREAK", "CONTINUE"
                i += 1
                Return New Sentencia(t.Texto.ToUpperInvariant)
            ' COMMIT, ROLLBACK and SAVE become empty NADA statements, along with an optional TRAN,
            ' TRANSACTION or WORK and a name. In SQL Server these end, undo or mark a transaction.
            ' GO is accepted the same way, although SQL Server rejects it as a statement because
            ' only client tools treat it as a batch separator.
            Case "COMMIT", "ROLLBACK", "SAVE", "GO"
                i += 1
                If Tk(0).Es("TRAN", "TRANSACTION", "WORK") Then i += 1
                If Tk(0).EsNombre AndAlso Not Inicios.Contains(Tk(0).Texto) Then i += 1
                Return New Sentencia("NADA")
            ' CREATE or ALTER of a procedure, function, trigger or view takes the whole rest of
            ' the batch, even when other statements come before it. SQL Server rejects these
            ' unless they are the first statement of their batch.
            Case "CREATE", "ALTER"
                Dim k = If(Tk(1).Es("OR"), 3, 1)
                If Tk(k).Es("PROC", "PROCEDURE", "FUNCTION", "TRIGGER") Then
                    s = New Sentencia("MODULO") With {.Texto = src.Substring(t.Inicio).Trim}
                    i = toks.Count
                    Return s
                End If
                If Tk(k).Es("VIEW") Then
                    s = New Sentencia("SQL")
                    s.Toks = toks.GetRange(i, toks.Count - i)
                    i = toks.Count
                    Return s
                End If
        End Select
        s = New Sentencia("SQL")
        s.Toks = Resto(True)
        If s.Toks.Count = 0 Then i += 1 : Return Nothing ' a stray word (e.g. a label)
        Return s
    End Function

    Private Function LeerExec() As Sentencia
        Dim s As New Sentencia("EXEC")
        If Tk(0).Tipo = "V"c AndAlso Tk(1).EsSimbolo("=") Then s.Texto = Tk(0).Texto : i += 2
        If Tk(0).EsSimbolo("(") Then
            s.Toks = Resto(False)
            Return s
        End If
        Dim nombre = ""
        While Tk(0).EsNombre OrElse Tk(0).EsSimbolo(".")
            nombre &= Tk(0).Texto : i += 1
            If nombre.EndsWith(".") = False AndAlso Not Tk(0).EsSimbolo(".") Then Exit While
        End While
        s.Nombre = nombre
        Dim cola = Resto(False)
        Dim arg As New List(Of Token), prof = 0
        For Each t In cola
            If t.EsSimbolo("(") Then prof += 1
            If t.EsSimbolo(")") Then prof -= 1
            If prof = 0 AndAlso t.EsSimbolo(",") Then
                s.Args.Add(arg) : arg = New List(Of Token)
            Else
                arg.Add(t)
            End If
        Next
        If arg.Count > 0 Then s.Args.Add(arg)
        Return s
    End Function

    ' Takes tokens up to the end of the current statement: a ';' or a word that starts another statement,
    ' outside parentheses and CASE...END. enSentencia: the first token is the statement's own keyword.
    ' hastaComa: also stop at a top-level comma (DECLARE @a int = 1, @b ...).
    Private Function Resto(enSentencia As Boolean, Optional hastaComa As Boolean = False) As List(Of Token)
        Dim lista As New List(Of Token)
        Dim primero = If(enSentencia, Tk(0).Texto.ToUpperInvariant, "")
        Dim prof = 0, casos = 0, vistoSet = False, vistoSelect = False
        While i < toks.Count
            Dim t = toks(i)
            If prof = 0 AndAlso casos = 0 AndAlso (lista.Count > 0 OrElse Not enSentencia) Then
                If t.EsSimbolo(";") OrElse (hastaComa AndAlso t.EsSimbolo(",")) OrElse t.EsSimbolo(")") Then Exit While
                If t.Tipo = "P"c AndAlso Inicios.Contains(t.Texto) Then
                    Dim ant = If(lista.Count > 0, lista(lista.Count - 1), New Token("S"c, "", 0, 0))
                    Dim sigue = False
                    Select Case t.Texto.ToUpperInvariant
                        Case "SELECT" : sigue = ant.Es("UNION", "ALL", "EXCEPT", "INTERSECT") OrElse ((primero = "INSERT" OrElse primero = "WITH") AndAlso Not vistoSelect)
                        Case "SET" : sigue = (primero = "UPDATE" AndAlso Not vistoSet) OrElse ant.Es("DELETE", "UPDATE")
                        Case "DELETE", "UPDATE" : sigue = ant.Es("ON")
                        Case "DROP", "ALTER" : sigue = primero = "ALTER" AndAlso Not Tk(1).Es("TABLE", "PROC", "PROCEDURE", "FUNCTION", "VIEW", "TRIGGER", "INDEX")
                        Case "EXEC", "EXECUTE" : sigue = (primero = "INSERT" AndAlso Not vistoSelect) OrElse primero = "GRANT" OrElse primero = "DENY" OrElse primero = "REVOKE"
                    End Select
                    If Not sigue Then Exit While
                End If
            End If
            If t.EsSimbolo("(") Then prof += 1
            If t.EsSimbolo(")") Then prof -= 1
            If t.Es("CASE") Then casos += 1
            If t.Es("END") AndAlso casos > 0 Then casos -= 1
            If prof = 0 AndAlso t.Es("SET") Then vistoSet = True
            If prof = 0 AndAlso t.Es("SELECT", "VALUES", "EXEC", "EXECUTE") Then vistoSelect = True
            lista.Add(t) : i += 1
        End While
        Return lista
    End Function
End Class
