' Stand-in for Word.Document: it keeps the text typed at each bookmark, in the order the bookmarks were
' first visited (text typed before any bookmark goes first), and writes it as plain text:
' "Plantilla: <template>" then one "[bookmark] text" block per bookmark. Tables are not modelled.
Imports System.Text

Namespace Microsoft.Office.Interop.Word
    Public Class Document
        Private ReadOnly plantilla As String
        Private ReadOnly marcadores As New List(Of String)
        Private ReadOnly textos As New List(Of StringBuilder)
        Private actual As Integer
        Private ruta As String
        Public Property Saved As Boolean

        Friend Sub New(ByVal plantilla As String)
            Me.plantilla = plantilla
            marcadores.Add("")
            textos.Add(New StringBuilder)
        End Sub

        Friend ReadOnly Property Nombre As String
            Get
                If ruta <> "" Then Return IO.Path.GetFileName(ruta.Replace("\", "/"))
                Return "Documento1"
            End Get
        End Property

        Friend Sub IrA(ByVal marcador As String)
            actual = marcadores.IndexOf(marcador)
            If actual < 0 Then
                marcadores.Add(marcador)
                textos.Add(New StringBuilder)
                actual = marcadores.Count - 1
            End If
        End Sub

        Friend Sub Escribir(ByVal texto As String)
            textos(actual).Append(texto)
            Saved = False
        End Sub

        Friend Function Texto() As String
            Dim sb As New StringBuilder("Plantilla: " & plantilla & vbCrLf)
            For i As Integer = 0 To marcadores.Count - 1
                If marcadores(i) = "" Then
                    If textos(i).Length > 0 Then sb.Append(textos(i).ToString & vbCrLf)
                Else
                    sb.Append("[" & marcadores(i) & "] " & textos(i).ToString & vbCrLf)
                End If
            Next
            Return sb.ToString
        End Function

        Friend Sub Guardar()
            If ruta = "" Then Return
            IO.File.WriteAllText(ruta, Texto(), Encoding.UTF8)
            Saved = True
        End Sub

        Public Sub SaveAs(Optional ByVal FileName As Object = Nothing, Optional ByVal FileFormat As Object = Nothing,
                          Optional ByVal LockComments As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal WritePassword As Object = Nothing,
                          Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal EmbedTrueTypeFonts As Object = Nothing,
                          Optional ByVal SaveNativePictureFormat As Object = Nothing, Optional ByVal SaveFormsData As Object = Nothing,
                          Optional ByVal SaveAsAOCELetter As Object = Nothing)
            If FileName IsNot Nothing Then ruta = FileName.ToString
            Guardar()
        End Sub
    End Class
End Namespace
