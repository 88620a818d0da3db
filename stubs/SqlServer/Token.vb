' A piece of T-SQL text: word, [bracketed] or "quoted" name, string, number, 0x binary, @variable or symbol.
Public Class Token
    Public Tipo As Char          ' P word, N [name], C string, D number, X binary, V variable, S symbol
    Public Texto As String       ' content: name without brackets, string without quotes, symbol text
    Public Inicio As Integer     ' position in the source text
    Public Fin As Integer

    Public Sub New(tipo As Char, texto As String, inicio As Integer, fin As Integer)
        Me.Tipo = tipo : Me.Texto = texto : Me.Inicio = inicio : Me.Fin = fin
    End Sub

    ' True for an unbracketed word equal (any case) to one of the given words.
    Public Function Es(ParamArray palabras As String()) As Boolean
        If Tipo <> "P"c Then Return False
        For Each p In palabras
            If String.Equals(Texto, p, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function EsSimbolo(s As String) As Boolean
        Return Tipo = "S"c AndAlso Texto = s
    End Function

    ' Word or name (a possible identifier).
    Public ReadOnly Property EsNombre As Boolean
        Get
            Return Tipo = "P"c OrElse Tipo = "N"c
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Texto
    End Function
End Class
