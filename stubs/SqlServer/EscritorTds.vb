' Builds a TDS response: LOGINACK, ENVCHANGE, COLMETADATA and ROW, DONE, RETURNSTATUS, ERROR and INFO tokens.
' Texts go as nvarchar(max) and binaries as varbinary(max) (PLP), numbers, dates and bits in their own types.
Imports System.IO
Imports System.Numerics
Imports System.Text

''' <summary>
''' Accumulates response tokens in one buffer that Tomar hands over and clears, so each reply is
''' built by calls in token order and then taken once.
''' </summary>
Public Class EscritorTds
    Private ms As New MemoryStream
    Private w As New BinaryWriter(ms)
    Private Shared ReadOnly Intercalacion As Byte() = {&H9, &H4, &HD0, &H0, &H34}  ' Latin1_General_CI_AS

    ' The tokens written so far, and a fresh start.
    Public Function Tomar() As Byte()
        Dim b = ms.ToArray()
        ms.SetLength(0)
        Return b
    End Function

    Private Sub Unicode(s As String)
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub BVarchar(s As String)
        w.Write(CByte(s.Length)) : Unicode(s)
    End Sub

    Public Sub CambioEntorno(tipo As Byte, nuevo As String, viejo As String)
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + 2 * (nuevo.Length + viejo.Length)))
        w.Write(tipo) : BVarchar(nuevo) : BVarchar(viejo)
    End Sub

    ' Login answer: database, collation, LOGINACK (TDS 7.4, SQL Server 15), packet size, DONE.
    Public Sub Bienvenida(db As String, paquete As Integer)
        CambioEntorno(1, db, "master")
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Intercalacion) : w.Write(CByte(0))
        Dim prog = "Microsoft SQL Server"
        w.Write(CByte(&HAD)) : w.Write(CUShort(10 + prog.Length * 2)) : w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4}) : BVarchar(prog) : w.Write(New Byte() {15, 0, 7, &HD0})
        CambioEntorno(4, paquete.ToString, "4096")
        Hecho(&HFD, 0, 0, 0)
    End Sub

    ' DONE (FD), DONEPROC (FE), DONEINPROC (FF); estado: 1 more, 2 error, 0x10 count.
    Public Sub Hecho(token As Byte, estado As Integer, cmd As Integer, filas As Long)
        w.Write(token) : w.Write(CUShort(estado)) : w.Write(CUShort(cmd)) : w.Write(filas)
    End Sub

    Public Sub ReturnStatus(v As Integer)
        w.Write(CByte(&H79)) : w.Write(v)
    End Sub

    ' ERROR (AA) or INFO (AB).
    Public Sub Mensaje(token As Byte, numero As Integer, clase As Byte, texto As String)
        Dim srv = "NOVACLINIC"
        w.Write(token) : w.Write(CUShort(14 + 2 * (texto.Length + srv.Length)))
        ' State and line number are always 1 and the procedure name is empty, whereas SQL Server
        ' reports the actual state, procedure and line.
        w.Write(numero) : w.Write(CByte(1)) : w.Write(clase)
        w.Write(CUShort(texto.Length)) : Unicode(texto) : BVarchar(srv) : BVarchar("") : w.Write(1)
    End Sub

    ' An error as SQL Server numbers it, then the closing DONE/DONEPROC with the error bit.
    Public Sub Fallo(ex As Exception, token As Byte)
        Dim numero = 50000
        If TypeOf ex Is ErrorSql Then numero = CType(ex, ErrorSql).Numero
        Dim texto = ex.Message
        If TypeOf ex Is Npgsql.PostgresException Then
            Dim p = CType(ex, Npgsql.PostgresException)
            texto = p.MessageText
            Dim estados = {"42P01", "42703", "23505", "23503", "23502", "22012", "42601", "42P07", "22P02", "22007", "22008", "42883"}
            Dim numeros = {208, 207, 2627, 547, 515, 8134, 102, 2714, 245, 241, 242, 195}
            Dim k = Array.IndexOf(estados, p.SqlState)
            If k >= 0 Then numero = numeros(k)
        End If
        Mensaje(&HAA, numero, 16, texto)
        Hecho(token, 2, 0, 0)
    End Sub

    Private Shared Function EsTexto(t As Type) As Boolean
        Return Array.IndexOf({GetType(Integer), GetType(Long), GetType(Short), GetType(Boolean), GetType(Decimal),
                              GetType(Double), GetType(Single), GetType(DateTime), GetType(Byte())}, t) < 0
    End Function

    Public Sub Resultado(nombres As String(), tipos As Type(), filas As List(Of Object()))
        Dim n = nombres.Length
        Dim escalas(n - 1) As Integer
        For Each f In filas
            For c = 0 To n - 1
                If TypeOf f(c) Is Decimal Then escalas(c) = Math.Max(escalas(c), (Decimal.GetBits(CDec(f(c)))(3) >> 16) And &HFF)
            Next
        Next
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For c = 0 To n - 1
            ' Flags 9 include the nullable bit for every column, while SQL Server sets it only for
            ' columns that allow NULL.
            w.Write(0) : w.Write(CUShort(9))
            Select Case tipos(c)
                Case GetType(Integer) : w.Write(New Byte() {&H26, 4})
                Case GetType(Long) : w.Write(New Byte() {&H26, 8})
                Case GetType(Short), GetType(Boolean) : w.Write(New Byte() {&H68, 1})
                ' Decimals are always declared with precision 38 and the largest scale found among
                ' the rows, not the column's own precision and scale as SQL Server would send.
                Case GetType(Decimal) : w.Write(New Byte() {&H6A, 17, 38, CByte(escalas(c))})
                Case GetType(Double) : w.Write(New Byte() {&H6D, 8})
                Case GetType(Single) : w.Write(New Byte() {&H6D, 4})
                Case GetType(DateTime) : w.Write(New Byte() {&H6F, 8})
                Case GetType(Byte()) : w.Write(CByte(&HA5)) : w.Write(UShort.MaxValue)
                Case Else : w.Write(CByte(&HE7)) : w.Write(UShort.MaxValue) : w.Write(Intercalacion)
            End Select
            Dim nombre = If(nombres(c), "")
            BVarchar(If(nombre.Length > 128, nombre.Substring(0, 128), nombre))
        Next
        For Each f In filas
            w.Write(CByte(&HD1))
            For c = 0 To n - 1
                Valor(tipos(c), f(c), escalas(c))
            Next
        Next
    End Sub

    Private Sub Valor(t As Type, v As Object, escala As Integer)
        Dim nulo = v Is Nothing OrElse TypeOf v Is DBNull
        If t Is GetType(Byte()) OrElse EsTexto(t) Then                 ' PLP: total length, chunk, terminator
            If nulo Then w.Write(ULong.MaxValue) : Return
            Dim b = If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.Unicode.GetBytes(ATexto(v)))
            w.Write(CULng(b.Length))
            If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
            w.Write(0)
            Return
        End If
        If nulo Then w.Write(CByte(0)) : Return
        Select Case t
            Case GetType(Integer) : w.Write(CByte(4)) : w.Write(CInt(v))
            Case GetType(Long) : w.Write(CByte(8)) : w.Write(CLng(v))
            Case GetType(Short), GetType(Boolean) : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToInt32(v) <> 0, 1, 0)))
            Case GetType(Double) : w.Write(CByte(8)) : w.Write(CDbl(v))
            Case GetType(Single) : w.Write(CByte(4)) : w.Write(CSng(v))
            Case GetType(DateTime)
                Dim d = CDate(v)
                If d < #1/1/1753# Then d = #1/1/1753#
                Dim dias = (d.Date - #1/1/1900#).Days
                Dim tics = CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If tics >= 25920000UI Then dias += 1 : tics = 0
                w.Write(CByte(8)) : w.Write(dias) : w.Write(tics)
            Case GetType(Decimal)
                Dim bits = Decimal.GetBits(CDec(v))
                Dim m = New BigInteger(CUInt(bits(0) And &HFFFFFFFFL)) + (New BigInteger(CUInt(bits(1) And &HFFFFFFFFL)) << 32) + (New BigInteger(CUInt(bits(2) And &HFFFFFFFFL)) << 64)
                m *= BigInteger.Pow(10, escala - ((bits(3) >> 16) And &HFF))
                Dim b = m.ToByteArray(True, False)
                w.Write(CByte(17)) : w.Write(CByte(If(bits(3) < 0, 0, 1)))
                w.Write(b) : w.Write(New Byte(15 - b.Length) {})
        End Select
    End Sub

    Private Shared Function ATexto(v As Object) As String
        If TypeOf v Is TimeSpan Then Return CType(v, TimeSpan).ToString("hh\:mm\:ss")
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
