' Splits T-SQL text into tokens, and script files into GO-separated batches.
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Static helpers that split scripts on GO lines and tokenize in one pass, passing each token a
''' kind letter, its text and the positions where it starts and ends.
''' </summary>
Public Class Lexico

    Public Shared Function Lotes(texto As String) As List(Of String)
        Dim lista As New List(Of String)
        ' A count after GO is dropped, so each batch appears once, whereas sqlcmd runs the batch
        ' that many times.
        For Each parte In Regex.Split(texto, "^[ \t]*GO[ \t]*(?:\d+[ \t]*)?;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If parte.Trim <> "" Then lista.Add(parte)
        Next
        Return lista
    End Function

    Public Shared Function Tokenizar(s As String) As List(Of Token)
        Dim toks As New List(Of Token)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i), ini = i
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim f = s.IndexOf("*/", i + 2)
                i = If(f < 0, n, f + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                toks.Add(New Token("C"c, Cerrado(s, i, "'"c), ini, i))
            ElseIf c = "["c Then
                toks.Add(New Token("N"c, Cerrado(s, i, "]"c), ini, i))
            ElseIf c = """"c Then
                toks.Add(New Token("N"c, Cerrado(s, i, """"c), ini, i))
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                i += 2
                While i < n AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                toks.Add(New Token("X"c, s.Substring(ini + 2, i - ini - 2), ini, i))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) Then
                    i += 1
                    If i < n AndAlso (s(i) = "+"c OrElse s(i) = "-"c) Then i += 1
                    While i < n AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                toks.Add(New Token("D"c, s.Substring(ini, i - ini), ini, i))
            ElseIf c = "@"c OrElse c = "#"c OrElse Char.IsLetter(c) OrElse c = "_"c Then
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse "_@#$".IndexOf(s(i)) >= 0) : i += 1 : End While
                toks.Add(New Token(If(c = "@"c, "V"c, "P"c), s.Substring(ini, i - ini), ini, i))
            Else
                Dim dos = If(i + 1 < n, s.Substring(i, 2), "")
                If Array.IndexOf({"<=", ">=", "<>", "!=", "!<", "!>", "::", "+=", "-=", "*=", "/="}, dos) >= 0 Then
                    i += 2
                Else
                    i += 1
                End If
                toks.Add(New Token("S"c, s.Substring(ini, i - ini), ini, i))
            End If
        End While
        Return toks
    End Function

    ' Reads a quoted piece starting at s(i) (the opening character), doubling the closing one escapes it.
    Private Shared Function Cerrado(s As String, ByRef i As Integer, cierre As Char) As String
        Dim sb As New StringBuilder
        i += 1
        While i < s.Length
            If s(i) = cierre Then
                If i + 1 < s.Length AndAlso s(i + 1) = cierre Then
                    sb.Append(cierre) : i += 2 : Continue While
                End If
                i += 1
                Return sb.ToString
            End If
            sb.Append(s(i)) : i += 1
        End While
        Return sb.ToString
    End Function
End Class
