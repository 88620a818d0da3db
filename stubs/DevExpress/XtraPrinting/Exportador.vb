' Writes what a grid, pivot or chart shows (column titles, rows of texts, an optional picture) as PDF, RTF
' or XLS (an HTML table that Excel and LibreOffice open), and prints or previews it (stands in for the
' DevExpress printing system).
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace DevExpress.XtraPrinting
    Friend Class Exportador
        Private ReadOnly mTitulos As String()
        Private ReadOnly mFilas As List(Of String())
        Private ReadOnly mImagen As Image
        Private mFilaImpresa As Integer

        Friend Sub New(ByVal titulos As String(), ByVal filas As List(Of String()), Optional ByVal imagen As Image = Nothing)
            mTitulos = titulos
            mFilas = filas
            mImagen = imagen
        End Sub

        Private Shared Sub CrearCarpeta(ByVal ruta As String)
            Dim carpeta As String = Path.GetDirectoryName(Path.GetFullPath(ruta))
            If Not Directory.Exists(carpeta) Then Directory.CreateDirectory(carpeta)
        End Sub

        ' Widths in characters, at most 40 per column.
        Private Function CalcularAnchos() As Integer()
            ' Each width is at least 4 and comes from the texts alone, so a 2-letter title over a
            ' 55-character value gives 40. DevExpress instead prints with the widths the grid's
            ' columns have.
            Dim r(mTitulos.Length - 1) As Integer
            For c As Integer = 0 To mTitulos.Length - 1
                r(c) = Math.Min(40, Math.Max(4, mTitulos(c).Length))
                For Each fila As String() In mFilas
                    r(c) = Math.Min(40, Math.Max(r(c), fila(c).Length))
                Next
            Next
            Return r
        End Function

        ''' <summary>
        ''' Only the titles and rows reach the file. The picture given to the constructor is left
        ''' out here and in ARtf, whereas DevExpress chart exports to XLS and RTF include the chart
        ''' as a picture.
        ''' </summary>
        Friend Sub AXls(ByVal ruta As String)
            CrearCarpeta(ruta)
            Dim sb As New StringBuilder("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body><table border=""1"">")
            If mTitulos.Length > 0 Then sb.Append("<tr>" & String.Concat(mTitulos.Select(Function(t) "<th>" & Net.WebUtility.HtmlEncode(t) & "</th>")) & "</tr>")
            For Each fila As String() In mFilas
                sb.Append("<tr>" & String.Concat(fila.Select(Function(t) "<td>" & Net.WebUtility.HtmlEncode(t) & "</td>")) & "</tr>")
            Next
            sb.Append("</table></body></html>")
            File.WriteAllText(ruta, sb.ToString, New UTF8Encoding(True))
        End Sub

        Friend Sub ARtf(ByVal ruta As String)
            CrearCarpeta(ruta)
            Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs18" & vbCrLf)
            Dim anchos As Integer() = CalcularAnchos()
            Dim filas As New List(Of String())
            filas.Add(mTitulos)
            filas.AddRange(mFilas)
            For f As Integer = 0 To filas.Count - 1
                sb.Append("\trowd\trgaph60")
                Dim x As Integer = 0
                For Each a As Integer In anchos
                    x += a * 120 + 200
                    sb.Append("\clbrdrt\brdrs\clbrdrb\brdrs\clbrdrl\brdrs\clbrdrr\brdrs\cellx" & x)
                Next
                sb.Append(If(f = 0, "\b ", "\b0 "))
                For Each texto As String In filas(f)
                    sb.Append("\intbl " & TextoRtf(texto) & "\cell ")
                Next
                sb.Append("\row" & vbCrLf)
            Next
            sb.Append("}")
            File.WriteAllText(ruta, sb.ToString, Encoding.ASCII)
        End Sub

        Private Shared Function TextoRtf(ByVal texto As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In texto
                If c = "\"c OrElse c = "{"c OrElse c = "}"c Then
                    sb.Append("\" & c)
                ElseIf AscW(c) > 127 OrElse AscW(c) < 32 Then
                    sb.Append("\u" & CShort(AscW(c) - If(AscW(c) > 32767, 65536, 0)) & "?")
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString
        End Function

        ' A4 pages of Helvetica text (WinAnsi), the picture (JPEG) on the first page.
        Friend Sub APdf(ByVal ruta As String)
            CrearCarpeta(ruta)
            Const Alto As Integer = 842, Ancho As Integer = 595, Margen As Integer = 36, Linea As Integer = 12
            Dim anchos As Integer() = CalcularAnchos()
            Dim total As Integer = Math.Max(1, anchos.Sum())
            Dim escala As Double = Math.Min(5.0, (Ancho - 2 * Margen) / total)
            Dim paginas As New List(Of StringBuilder)
            Dim pagina As StringBuilder = Nothing
            Dim y As Integer = 0
            Dim jpeg As Byte() = Nothing
            Dim altoImagen As Integer = 0
            If mImagen IsNot Nothing Then
                Using ms As New MemoryStream
                    mImagen.Save(ms, Imaging.ImageFormat.Jpeg)
                    jpeg = ms.ToArray
                End Using
                altoImagen = CInt(mImagen.Height * (Ancho - 2 * Margen) / mImagen.Width)
            End If
            Dim filas As New List(Of String())
            If mTitulos.Length > 0 Then filas.Add(mTitulos)
            filas.AddRange(mFilas)
            For f As Integer = -1 To filas.Count - 1
                If pagina Is Nothing OrElse y < Margen + Linea Then
                    pagina = New StringBuilder
                    paginas.Add(pagina)
                    y = Alto - Margen
                    If jpeg IsNot Nothing AndAlso paginas.Count = 1 Then
                        y -= altoImagen
                        pagina.AppendFormat("q {0} 0 0 {1} {2} {3} cm /Im1 Do Q" & vbLf, Ancho - 2 * Margen, altoImagen, Margen, y)
                        y -= Linea
                    End If
                End If
                If f < 0 Then Continue For
                y -= Linea
                Dim x As Double = Margen
                For c As Integer = 0 To filas(f).Length - 1
                    Dim texto As String = filas(f)(c)
                    Dim caben As Integer = Math.Max(1, CInt(anchos(c) * escala / 4.6))
                    If texto.Length > caben Then texto = texto.Substring(0, caben)
                    pagina.AppendFormat(Globalization.CultureInfo.InvariantCulture, "BT /{0} 8 Tf {1:0.#} {2} Td ({3}) Tj ET" & vbLf,
                        If(f = 0 AndAlso mTitulos.Length > 0, "F2", "F1"), x, y, TextoPdf(texto))
                    x += anchos(c) * escala
                Next
            Next
            Dim latin As Encoding = Encoding.GetEncoding(28591)
            Dim objetos As New List(Of Byte())
            Dim kids As String = String.Join(" ", Enumerable.Range(0, paginas.Count).Select(Function(i) (6 + 2 * i) & " 0 R"))
            objetos.Add(latin.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            objetos.Add(latin.GetBytes("<< /Type /Pages /Kids [" & kids & "] /Count " & paginas.Count & " >>"))
            objetos.Add(latin.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            objetos.Add(latin.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"))
            If jpeg IsNot Nothing Then
                Dim cabecera As Byte() = latin.GetBytes("<< /Type /XObject /Subtype /Image /Width " & mImagen.Width & " /Height " & mImagen.Height &
                    " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & jpeg.Length & " >>" & vbLf & "stream" & vbLf)
                objetos.Add(cabecera.Concat(jpeg).Concat(latin.GetBytes(vbLf & "endstream")).ToArray)
            Else
                objetos.Add(latin.GetBytes("null"))
            End If
            For Each p As StringBuilder In paginas
                objetos.Add(latin.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Ancho & " " & Alto & "] /Resources << /Font << /F1 3 0 R /F2 4 0 R >>" &
                    If(jpeg IsNot Nothing, " /XObject << /Im1 5 0 R >>", "") & " >> /Contents " & (objetos.Count + 2) & " 0 R >>"))
                Dim contenido As Byte() = latin.GetBytes(p.ToString)
                objetos.Add(latin.GetBytes("<< /Length " & contenido.Length & " >>" & vbLf & "stream" & vbLf).Concat(contenido).Concat(latin.GetBytes("endstream")).ToArray)
            Next
            Using fs As New FileStream(ruta, FileMode.Create)
                Dim escribir = Sub(b As Byte()) fs.Write(b, 0, b.Length)
                escribir(latin.GetBytes("%PDF-1.4" & vbLf))
                Dim posiciones As New List(Of Long)
                For i As Integer = 0 To objetos.Count - 1
                    posiciones.Add(fs.Position)
                    escribir(latin.GetBytes((i + 1) & " 0 obj" & vbLf))
                    escribir(objetos(i))
                    escribir(latin.GetBytes(vbLf & "endobj" & vbLf))
                Next
                Dim xref As Long = fs.Position
                Dim sb As New StringBuilder("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each p As Long In posiciones
                    sb.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                sb.Append("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                escribir(latin.GetBytes(sb.ToString))
            End Using
        End Sub

        Private Shared Function TextoPdf(ByVal texto As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In texto
                If c = "\"c OrElse c = "("c OrElse c = ")"c Then sb.Append("\"c)
                ' Characters above U+00FF come out as "?", because the standard Helvetica fonts
                ' are named but not embedded. DevExpress PDF export embeds its fonts and keeps
                ' such text.
                sb.Append(If(AscW(c) > 255, "?"c, c))
            Next
            Return sb.ToString
        End Function

        Friend Function Documento() As PrintDocument
            Dim doc As New PrintDocument
            AddHandler doc.BeginPrint, Sub() mFilaImpresa = 0
            AddHandler doc.PrintPage, AddressOf ImprimirPagina
            Return doc
        End Function

        Private Sub ImprimirPagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            e.HasMorePages = DibujarPagina(e.Graphics, e.MarginBounds)
        End Sub

        ' Draws the next page (the picture on the first one, then as many rows as fit); True while rows remain.
        Private Function DibujarPagina(ByVal g As Graphics, ByVal zona As Rectangle) As Boolean
            Dim y As Single = zona.Top
            Using fuente As New Font("Arial", 8), negrita As New Font("Arial", 8, FontStyle.Bold)
                If mImagen IsNot Nothing AndAlso mFilaImpresa = 0 Then
                    Dim alto As Integer = CInt(mImagen.Height * zona.Width / mImagen.Width)
                    g.DrawImage(mImagen, zona.Left, zona.Top, zona.Width, alto)
                    y += alto + 10
                End If
                Dim anchos As Integer() = CalcularAnchos()
                Dim escala As Single = CSng(zona.Width / Math.Max(1, anchos.Sum()))
                Dim linea As Single = fuente.GetHeight(g) + 2
                Dim dibujar = Sub(textos As String(), f As Font)
                                  Dim x As Single = zona.Left
                                  For c As Integer = 0 To textos.Length - 1
                                      g.DrawString(textos(c), f, Brushes.Black, New RectangleF(x, y, anchos(c) * escala, linea))
                                      x += anchos(c) * escala
                                  Next
                                  y += linea
                              End Sub
                If mTitulos.Length > 0 Then dibujar(mTitulos, negrita)
                While mFilaImpresa < mFilas.Count AndAlso y + linea <= zona.Bottom
                    dibujar(mFilas(mFilaImpresa), fuente)
                    mFilaImpresa += 1
                End While
            End Using
            Return mFilaImpresa < mFilas.Count
        End Function

        ' A4 pages drawn on pictures (no printer needed), shown in a window that does not block.
        Friend Sub VistaPrevia()
            ' The window offers only Imprimir, which prints at once to the default printer, and
            ' Cerrar. The DevExpress preview also zooms, exports and opens a print dialog.
            Dim vista As New Form With {.Text = "Vista previa", .Size = New Size(900, 700), .StartPosition = FormStartPosition.CenterScreen}
            Dim paginas As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            mFilaImpresa = 0
            Dim quedan As Boolean = True
            While quedan
                Dim hoja As New Bitmap(827, 1169)
                Using g As Graphics = Graphics.FromImage(hoja)
                    g.Clear(Color.White)
                    quedan = DibujarPagina(g, New Rectangle(60, 60, 707, 1049))
                End Using
                paginas.Controls.Add(New PictureBox With {.Image = hoja, .Size = hoja.Size, .Margin = New Padding(10)})
            End While
            Dim barra As New ToolStrip
            barra.Items.Add("Imprimir", Nothing, Sub()
                                                     Try
                                                         Documento().Print()
                                                     Catch ex As Exception
                                                         MessageBox.Show(ex.Message, "Imprimir", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                     End Try
                                                 End Sub)
            barra.Items.Add("Cerrar", Nothing, Sub() vista.Close())
            vista.Controls.Add(paginas)
            vista.Controls.Add(barra)
            vista.Show()
        End Sub

        Friend Sub Imprimir()
            Documento().Print()
        End Sub
    End Class
End Namespace
