' One TDS client connection: reads packets (PRELOGIN, LOGIN7, SQL batch, RPC), answers through the session.
' No TLS: PRELOGIN answers encryption NOT_SUP.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Serves one client connection, reading whole TDS messages, dispatching them by type to the
''' session and response writer, and sending the collected tokens back in packets of the negotiated
''' size.
''' </summary>
Public Class ClienteTds
    Private cliente As TcpClient
    Private red As NetworkStream
    Private tam As Integer = 4096
    Private ses As Sesion
    Private escritor As New EscritorTds
    Private baseLogin As String

    Public Sub New(cliente As TcpClient)
        Me.cliente = cliente
        red = cliente.GetStream()
    End Sub

    Public Sub Atender()
        Try
            Do
                Dim tipo As Byte, estado As Byte
                Dim d = LeerMensaje(tipo, estado)
                If d Is Nothing Then Exit Do
                ' A reset flag only restores the login database, while SQL Server's reset also
                ' clears the rest of the session state.
                If (estado And &H18) <> 0 AndAlso ses IsNot Nothing AndAlso ses.Base <> baseLogin Then ses.Usar(baseLogin)  ' pooled connection reset
                Select Case tipo
                    Case 18 : Enviar(Prelogin())
                    Case 16
                        If Not Login(d) Then Exit Do
                    Case 1
                        ses.EjecutarLote(Encoding.Unicode.GetString(d, Cabeceras(d), d.Length - Cabeceras(d)))
                        Enviar(escritor.Tomar())
                    Case 3
                        Rpc(d)
                        Enviar(escritor.Tomar())
                    Case 6
                        escritor.Hecho(&HFD, &H20, 0, 0)
                        Enviar(escritor.Tomar())
                    Case Else                                             ' transaction requests: nothing to do
                        escritor.Hecho(&HFD, 0, 0, 0)
                        Enviar(escritor.Tomar())
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.ToString)
        Finally
            If ses IsNot Nothing Then ses.Pg.Dispose()
            cliente.Close()
        End Try
    End Sub

    ' A whole message: packets until the one marked end-of-message.
    Private Function LeerMensaje(ByRef tipo As Byte, ByRef estado As Byte) As Byte()
        Dim datos As New MemoryStream
        Dim h(7) As Byte
        Do
            If Not Completo(h) Then Return Nothing
            tipo = h(0) : estado = h(1)
            Dim cuerpo(((CInt(h(2)) << 8) Or h(3)) - 9) As Byte
            If Not Completo(cuerpo) Then Return Nothing
            datos.Write(cuerpo)
        Loop While (h(1) And 1) = 0
        Return datos.ToArray()
    End Function

    Private Function Completo(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim r = red.Read(b, n, b.Length - n)
            If r = 0 Then Return False
            n += r
        End While
        Return True
    End Function

    Private Sub Enviar(datos As Byte())
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(tam - 8, datos.Length - pos)
            Dim ultimo = pos + n >= datos.Length
            ' The SPID bytes are always zero here, whereas SQL Server fills them with the
            ' session's id.
            red.Write(New Byte() {4, CByte(If(ultimo, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0})
            red.Write(datos, pos, n)
            pos += n : id += 1
        Loop While pos < datos.Length
    End Sub

    ' Options VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS, then their data.
    Private Shared Function Prelogin() As Byte()
        Dim datos = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim cab As New MemoryStream, cuerpo As New MemoryStream
        Dim pos = datos.Length * 5 + 1
        For k = 0 To datos.Length - 1
            cab.Write(New Byte() {CByte(k), CByte(pos >> 8), CByte(pos And 255), 0, CByte(datos(k).Length)})
            cuerpo.Write(datos(k))
            pos += datos(k).Length
        Next
        cab.WriteByte(&HFF)
        cab.Write(cuerpo.ToArray())
        Return cab.ToArray()
    End Function

    ' LOGIN7: any user and password; the database becomes the session's schema.
    Private Function Login(d As Byte()) As Boolean
        Dim pedido = BitConverter.ToInt32(d, 8)
        If pedido >= 512 AndAlso pedido <= 32767 Then tam = pedido
        Dim db = Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, 68), BitConverter.ToUInt16(d, 70) * 2)
        If db = "" Then db = "master"
        Try
            ses = New Sesion(escritor)
            ses.Usar(db)
            baseLogin = ses.Base
            escritor.Bienvenida(db, tam)
            Enviar(escritor.Tomar())
            Return True
        Catch ex As Exception
            escritor.Mensaje(&HAA, 4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed. (" & ex.Message & ")")
            escritor.Hecho(&HFD, 2, 0, 0)
            Enviar(escritor.Tomar())
            Return False
        End Try
    End Function

    ' Length of ALL_HEADERS at the start of a batch or RPC.
    Private Shared Function Cabeceras(d As Byte()) As Integer
        Return If(d.Length >= 4, BitConverter.ToInt32(d, 0), 0)
    End Function

    ' RPC: procedure name (or well-known id: 10 = sp_executesql), options, then typed parameters.
    Private Sub Rpc(d As Byte())
        Dim p = Cabeceras(d)
        Dim nombre As String
        Dim largo = BitConverter.ToUInt16(d, p) : p += 2
        If largo = &HFFFF Then
            ' Only id 10 gets a name. Other well-known ids, which SQL Server runs as sp_prepare,
            ' sp_execute and the like, arrive as sp_id plus the number.
            nombre = If(BitConverter.ToUInt16(d, p) = 10, "sp_executesql", "sp_id" & BitConverter.ToUInt16(d, p)) : p += 2
        Else
            nombre = Encoding.Unicode.GetString(d, p, largo * 2) : p += largo * 2
        End If
        p += 2
        Dim args As New List(Of KeyValuePair(Of String, Object))
        Try
            While p < d.Length AndAlso d(p) <> &H80 AndAlso d(p) <> &HFF
                Dim n = d(p) : p += 1
                Dim pnombre = Encoding.Unicode.GetString(d, p, n * 2) : p += n * 2 + 1
                args.Add(New KeyValuePair(Of String, Object)(If(pnombre = "", Nothing, pnombre), LectorTds.Valor(d, p)))
            End While
        Catch ex As ErrorSql
            escritor.Fallo(ex, &HFE)
            Return
        End Try
        ses.EjecutarRpc(nombre, args)
    End Sub
End Class
