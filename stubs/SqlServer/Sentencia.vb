' One parsed T-SQL statement: plain SQL, or control flow (IF, WHILE, BEGIN...END), DECLARE, SET, EXEC...
Public Class Sentencia
    Public Tipo As String                            ' SQL BLOQUE IF WHILE DECLARE SET OPCION EXEC RETURN USE MODULO PRINT BREAK CONTINUE TRY NADA
    Public Toks As New List(Of Token)                ' SQL text; IF/WHILE condition; SET/DECLARE/RETURN expression
    Public Nombre As String                          ' variable (SET, DECLARE, EXEC @r =) or procedure name
    Public TipoVar As List(Of Token)                 ' DECLARE type
    Public Args As New List(Of List(Of Token))       ' EXEC arguments
    Public Hijos As New List(Of Sentencia)           ' BLOQUE body; IF/WHILE/TRY: then, else
    Public Texto As String                           ' MODULO: the CREATE text

    Public Sub New(tipo As String)
        Me.Tipo = tipo
    End Sub
End Class
