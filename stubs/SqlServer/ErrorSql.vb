' An error reported to the client as a SQL Server error number and message.
Public Class ErrorSql
    Inherits Exception
    Public Numero As Integer

    Public Sub New(numero As Integer, mensaje As String)
        MyBase.New(mensaje)
        Me.Numero = numero
    End Sub
End Class
