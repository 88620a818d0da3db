' A T-SQL variable or parameter: its PostgreSQL type and its value (.NET, Nothing for NULL).
Public Class Variable
    Public Tipo As String
    Public Valor As Object

    Public Sub New(tipo As String, valor As Object)
        Me.Tipo = tipo : Me.Valor = valor
    End Sub
End Class
