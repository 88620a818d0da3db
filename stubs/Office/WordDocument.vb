' Stand-in for Word.Document: a document made from a template (Documents.Add) starts with the template's text,
' or with the line "Plantilla: <template>" when the template is empty or missing; one opened (Documents.Open)
' starts with the file's text. It keeps the text typed at each bookmark, in the order the bookmarks were first
' visited (text typed before any bookmark goes first), and the rows of the query that the template's
' ConsultaSel macro ran, and writes all of it as plain text: the body, one "[bookmark] text" block per
' bookmark, then "=== Consulta: <procedure>" with the column names, one line per row (tab-separated) and the
' line "=== Fin de la consulta", then the template's text that followed its query block.
' Text edited in the Word window replaces the whole text. Tables are not modelled.
Imports System.Data.SqlClient
Imports System.Text

Namespace Microsoft.Office.Interop.Word
    Public Class Document
        Friend Const MarcaConsulta As String = "=== Consulta: "
        Friend Const FinConsulta As String = "=== Fin de la consulta"
        Private ReadOnly app As Application
        Private ReadOnly plantilla As String
        Private ReadOnly cuerpo As String = ""
        Private ReadOnly resto As String = ""
        Private ReadOnly marcadores As New List(Of String)
        Private ReadOnly textos As New List(Of StringBuilder)
        Private actual As Integer
        Private ruta As String
        Private editado As String
        Private consulta As String
        Private datos As DataTable
        Public Property Saved As Boolean

        ' abrir: the file itself is opened (Documents.Open); otherwise a new document is made from the template,
        ' without the query block a saved template still carries (ConsultaSel fetches the rows again); the text
        ' after the block's end line stays (a block without one runs to the end).
        Friend Sub New(ByVal app As Application, ByVal plantilla As String, Optional ByVal abrir As Boolean = False)
            Me.app = app
            Me.plantilla = plantilla
            If plantilla <> "" AndAlso IO.File.Exists(plantilla) Then cuerpo = IO.File.ReadAllText(plantilla)
            If abrir Then
                ruta = plantilla
            ElseIf cuerpo.Contains(MarcaConsulta) Then
                Dim fin As Integer = cuerpo.IndexOf(FinConsulta, cuerpo.IndexOf(MarcaConsulta))
                If fin >= 0 Then resto = RegularExpressions.Regex.Replace(cuerpo.Substring(fin + FinConsulta.Length), "^\r?\n", "")
                cuerpo = cuerpo.Substring(0, cuerpo.IndexOf(MarcaConsulta))
            End If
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

        ' The text the user typed in the Word window.
        Friend Sub Editar(ByVal texto As String)
            editado = texto
            Saved = False
        End Sub

        Friend Function Texto() As String
            If editado IsNot Nothing Then Return editado
            Dim sb As New StringBuilder(If(cuerpo <> "", cuerpo, "Plantilla: " & plantilla & vbCrLf))
            For i As Integer = 0 To marcadores.Count - 1
                If marcadores(i) = "" Then
                    If textos(i).Length > 0 Then sb.Append(textos(i).ToString & vbCrLf)
                Else
                    sb.Append("[" & marcadores(i) & "] " & textos(i).ToString & vbCrLf)
                End If
            Next
            If datos IsNot Nothing Then
                sb.Append(MarcaConsulta & consulta & vbCrLf)
                sb.Append(String.Join(vbTab, datos.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & vbCrLf)
                For Each fila As DataRow In datos.Rows
                    sb.Append(String.Join(vbTab, fila.ItemArray.Select(Function(v) Convert.ToString(v))) & vbCrLf)
                Next
                sb.Append(FinConsulta & vbCrLf)
            End If
            Return sb.ToString & resto
        End Function

        Friend Sub Guardar()
            If ruta = "" Then Return
            IO.File.WriteAllText(ruta, Texto(), Encoding.UTF8)
            Saved = True
        End Sub

        ' The macro of the program's templates (PCobaltoWord.dot): it takes the query idConsulta of the table Consulta
        ' as the document's data, running its procedure <NombreForm>_<NombreConsulta> on the server and database
        ' given, with the user and password given. A query that does not exist leaves the document without data.
        Public Sub ConsultaSel(ByVal idConsulta As Object, ByVal usuario As Object, ByVal password As Object,
                               ByVal baseDatos As Object, ByVal servidor As Object)
            Using cn As New SqlConnection("Data Source=" & servidor.ToString & ";Initial Catalog=" & baseDatos.ToString &
                                          ";User ID=" & usuario.ToString & ";Password=" & password.ToString)
                Dim cmd As New SqlCommand("SELECT NombreForm + '_' + NombreConsulta FROM Consulta WHERE idConsulta = @idConsulta", cn)
                cmd.Parameters.AddWithValue("@idConsulta", CInt(idConsulta))
                cn.Open()
                Dim procedimiento As Object = cmd.ExecuteScalar()
                If procedimiento Is Nothing OrElse IsDBNull(procedimiento) Then Return
                Dim tabla As New DataTable
                Dim proc As New SqlCommand(procedimiento.ToString, cn) With {.CommandType = CommandType.StoredProcedure}
                Using lector As SqlDataReader = proc.ExecuteReader()
                    tabla.Load(lector)
                End Using
                consulta = procedimiento.ToString
                datos = tabla
            End Using
            Saved = False
            app.Refrescar()
        End Sub

        Public Sub SaveAs(Optional ByVal FileName As Object = Nothing, Optional ByVal FileFormat As Object = Nothing,
                          Optional ByVal LockComments As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal WritePassword As Object = Nothing,
                          Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal EmbedTrueTypeFonts As Object = Nothing,
                          Optional ByVal SaveNativePictureFormat As Object = Nothing, Optional ByVal SaveFormsData As Object = Nothing,
                          Optional ByVal SaveAsAOCELetter As Object = Nothing)
            If FileName IsNot Nothing Then ruta = FileName.ToString
            Guardar()
            app.Refrescar()
        End Sub

        ' Closes the document, saving it first when SaveChanges is True.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal OriginalFormat As Object = Nothing,
                         Optional ByVal RouteDocument As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Guardar()
            app.Cerrar(Me)
        End Sub
    End Class
End Namespace
