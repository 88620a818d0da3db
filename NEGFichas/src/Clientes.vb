''' <summary>
''' Declares the Clientes class, which has no members or behavior.
''' </summary>
Public Class Clientes

End Class
