' Reads one typed RPC parameter value (TYPE_INFO then the value) into a .NET value; Nothing for NULL.
Imports System.Text

''' <summary>
''' Advances the caller's position past each value, so repeated calls walk a parameter list; texts,
''' binaries and PLP values take one path and fixed or length-prefixed scalars the other.
''' </summary>
Public Class LectorTds

    Public Shared Function Valor(d As Byte(), ByRef p As Integer) As Object
        Dim tipo = d(p) : p += 1
        Dim largoMax = 0, escala = 0
        Select Case tipo
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : p += 1                        ' int, bit, float, money, datetime, guid
            Case &H6A, &H6C : escala = d(p + 2) : p += 3                            ' decimal, numeric: size, precision, scale
            Case &H28                                                                ' date
            Case &H29, &H2A, &H2B : escala = d(p) : p += 1                          ' time, datetime2, datetimeoffset
            Case &HE7, &HEF, &HA7, &HAF : largoMax = BitConverter.ToUInt16(d, p) : p += 7   ' n/var/char + collation
            Case &HA5, &HAD : largoMax = BitConverter.ToUInt16(d, p) : p += 2       ' varbinary, binary
            Case &H63, &H23 : p += 9                                                ' ntext, text: size + collation
            Case &H22 : p += 4                                                      ' image
            ' Types outside this list, such as xml, sql_variant or table-valued parameters, raise
            ' error 8009 here, though SQL Server accepts them.
            Case Else : Throw New ErrorSql(8009, "Unsupported parameter type 0x" & Hex(tipo) & ".")
        End Select
        Dim b As Byte()
        Select Case tipo
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD, &H63, &H23, &H22
                If largoMax = &HFFFF Then
                    b = Plp(d, p)
                ElseIf tipo = &H63 OrElse tipo = &H23 OrElse tipo = &H22 Then
                    Dim n = BitConverter.ToInt32(d, p) : p += 4
                    b = If(n < 0, Nothing, d.AsSpan(p, n).ToArray()) : p += Math.Max(n, 0)
                Else
                    Dim n = BitConverter.ToUInt16(d, p) : p += 2
                    b = If(n = &HFFFF, Nothing, d.AsSpan(p, n).ToArray()) : p += If(n = &HFFFF, 0, n)
                End If
                If b Is Nothing Then Return Nothing
                Select Case tipo
                    Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
                    ' Single-byte text is always decoded as Latin-1, whereas SQL Server uses the
                    ' code page of the parameter's collation.
                    Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(b)
                    Case Else : Return b
                End Select
        End Select
        Dim largo = d(p) : p += 1
        If largo = 0 Then Return Nothing
        Dim o = p
        p += largo
        Select Case tipo
            Case &H26
                Select Case largo
                    Case 1 : Return d(o)
                    Case 2 : Return BitConverter.ToInt16(d, o)
                    Case 4 : Return BitConverter.ToInt32(d, o)
                    Case Else : Return BitConverter.ToInt64(d, o)
                End Select
            Case &H68 : Return d(o) <> 0
            Case &H6D : Return If(largo = 4, CDbl(BitConverter.ToSingle(d, o)), BitConverter.ToDouble(d, o))
            Case &H6E
                If largo = 4 Then Return BitConverter.ToInt32(d, o) / 10000D
                Return ((CLng(BitConverter.ToInt32(d, o)) << 32) Or BitConverter.ToUInt32(d, o + 4)) / 10000D
            Case &H6F
                If largo = 4 Then Return #1/1/1900#.AddDays(BitConverter.ToUInt16(d, o)).AddMinutes(BitConverter.ToUInt16(d, o + 2))
                Return #1/1/1900#.AddDays(BitConverter.ToInt32(d, o)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, o + 4) / 0.3))
            Case &H6A, &H6C
                Dim m(11) As Byte
                Array.Copy(d, o + 1, m, 0, Math.Min(12, largo - 1))
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), d(o) = 0, CByte(escala))
            Case &H24 : Return New Guid(d.AsSpan(o, 16))
            Case &H28 : Return Fecha(d, o)
            Case &H29 : Return New TimeSpan(Tiempo(d, o, largo, escala))
            Case Else                                                                  ' datetime2 / datetimeoffset
                Dim lt = If(tipo = &H2A, largo - 3, largo - 5)
                Return Fecha(d, o + lt).AddTicks(Tiempo(d, o, lt, escala))
        End Select
    End Function

    Private Shared Function Fecha(d As Byte(), o As Integer) As DateTime
        Return New DateTime(1, 1, 1).AddDays(d(o) Or (CInt(d(o + 1)) << 8) Or (CInt(d(o + 2)) << 16))
    End Function

    Private Shared Function Tiempo(d As Byte(), o As Integer, n As Integer, escala As Integer) As Long
        Dim v = 0L
        For k = n - 1 To 0 Step -1
            v = (v << 8) Or d(o + k)
        Next
        Return v * CLng(Math.Pow(10, 7 - escala))
    End Function

    ' Partially length-prefixed: total length (8 bytes), chunks (4-byte length + data), a zero chunk.
    Private Shared Function Plp(d As Byte(), ByRef p As Integer) As Byte()
        Dim total = BitConverter.ToUInt64(d, p) : p += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim r As New IO.MemoryStream
        Do
            Dim n = BitConverter.ToInt32(d, p) : p += 4
            If n = 0 Then Exit Do
            r.Write(d, p, n) : p += n
        Loop
        Return r.ToArray()
    End Function
End Class
