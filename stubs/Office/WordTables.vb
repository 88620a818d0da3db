' Stand-in for Word.Tables as the selection offers them (Tables(1).Select()).
Namespace Microsoft.Office.Interop.Word
    Public Class Tables
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Table
            Get
                Return New Table
            End Get
        End Property
    End Class
End Namespace
