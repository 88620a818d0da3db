' Defines the field layouts of the fixed-width records of a 162-character text format, plus a
' separate layout for a printed report. Each class declares its fields as FixedLengthString
' objects, and their widths, in declaration order, follow the position table in the comment above
' the class. All record classes start with the same four fields: CODREG, CODDATO, NIF and SUFIJO,
' which take 2+2+9+3 = 16 characters and fill positions 1-16. The classes hold no methods, so all
' filling and writing of records is done by other code.
Imports Microsoft.VisualBasic.Compatibility.VB6


''' <summary>
''' The classes are public types nested in a module, so other code names them as
''' EstructuraCuadernillo19.tpCabeceraPresentador and so on. Each instance creates its own
''' FixedLengthString objects when it is constructed.
''' </summary>
Module EstructuraCuadernillo19

#Region " REGISTROS DE PRESENTACION "

    'REGISTRO PRESENTADOR

    'POS LONG CONTENIDO
    '1     2     DATO
    '3-4   2     DATO
    '5-13  9     DATO
    '14-16 3     DATO
    '17-22 6     DATO
    '23-28 6     Libre
    '29-68 40    DATO
    '69-88 20    Libre
    '89-92 4     DATO
    '93-96 4     DATO
    '97-108 12   Libre
    '109-148 40  Libre
    '149-162 14  Libre

    Public Class tpCabeceraPresentador

        ''' <summary>
        ''' The widths add up to 162, with the running ends 2, 4, 13, 16, 22, 28, 68, 88, 92, 96,
        ''' 108, 148 and 162, which match the table. Resizing or reordering any field moves every
        ''' field after it.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public FEMISION As New FixedLengthString(6)
        ''' <summary>
        ''' This blank field fills positions 23-28 so that RAZONSOCIAL starts at 29. It has the same
        ''' width as FCARGO in tpCabeceraOrdenante.
        ''' </summary>
        Public LIBRE1 As New FixedLengthString(6)
        Public RAZONSOCIAL As New FixedLengthString(40)
        Public LIBRE2 As New FixedLengthString(20)
        Public NBANCO As New FixedLengthString(4)
        Public SUCURSAL As New FixedLengthString(4)
        Public LIBRE3 As New FixedLengthString(12)
        Public LIBRE4 As New FixedLengthString(40)
        Public LIBRE5 As New FixedLengthString(14)

    End Class


    'REGISTRO ORDENANTE

    ' POS LONG CONTENIDO
    ' 1 - 2   2  DATO
    ' 3 - 4   2  DATO
    ' 5 - 13  9  DATO
    '14 - 16  3  DATO
    '17 - 22  6  DATO
    '23 - 28  6  DATO
    '29 - 68  40 DATO
    '69 - 72  4  DATO
    '73 - 76  4  DATO
    '77 - 78  2  DATO
    '79 - 88  10 DATO
    '89 - 96  8  Libre
    '97 - 98  2  DATO
    '99 - 108 10 Libre
    '109 - 148 40  Libre
    '149 - 162 14 Libre

    Public Class tpCabeceraOrdenante

        ''' <summary>
        ''' The running ends are 4, 13, 16, 22, 28, 68, 72, 76, 78, 88, 96, 98, 108, 148 and 162,
        ''' which keeps the record at 162 characters.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public FEMISION As New FixedLengthString(6)
        Public FCARGO As New FixedLengthString(6)
        Public RAZONSOCIAL As New FixedLengthString(40)
        ''' <summary>
        ''' NBANCO, SUCURSAL, DC and NCUENTA take 4+2+... characters, in detail 4+4+2+10 = 20, and
        ''' fill positions 69-88 in the order of a bank account code.
        ''' </summary>
        Public NBANCO As New FixedLengthString(4)
        Public SUCURSAL As New FixedLengthString(4)
        Public DC As New FixedLengthString(2)
        Public NCUENTA As New FixedLengthString(10)
        Public LIBRE1 As New FixedLengthString(8)
        Public PROCEDIMIENTO As New FixedLengthString(2)
        Public LIBRE2 As New FixedLengthString(10)
        Public LIBRE3 As New FixedLengthString(40)
        Public LIBRE4 As New FixedLengthString(14)

    End Class


    'REGISTRO INDIVIDUAL OBLIGATORIO

    'POS LONG CONTENIDO
    '  1 - 2    2    DATO
    '  3 - 4    2    DATO
    '  5 - 13   9    DATO
    ' 14 - 16   3    DATO
    ' 17 - 28   12   DATO
    ' 29 - 68   40   DATO
    ' 69 - 72   4    DATO
    ' 73 - 76   4    DATO
    ' 77 - 78   2    DATO
    ' 79 - 88   10   DATO
    ' 89 - 98  10   DATO
    ' 99 - 114  16   Libre
    '115 - 154 40   DATO
    '155 - 162  8   Libre

    Public Class tpIndividualObliatorio

        ''' <summary>
        ''' The running ends are 4, 13, 16, 28, 68, 72, 76, 78, 88, 98, 114, 154 and 162, so
        ''' CAMPOCONCEPTO sits at 115-154 after a 16-character blank field.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public CODREF As New FixedLengthString(12)
        Public APELLIDO1_RES As New FixedLengthString(40)
        Public NBANCO_CLI As New FixedLengthString(4)
        Public SUCURSAL_CLI As New FixedLengthString(4)
        Public DC_CLI As New FixedLengthString(2)
        Public NCUENTA_CLI As New FixedLengthString(10)
        ''' <summary>
        ''' IMPORTE fills positions 89-98. The total classes put SUMIMP in the same 10-character
        ''' slot.
        ''' </summary>
        Public IMPORTE As New FixedLengthString(10)
        Public LIBRE1 As New FixedLengthString(16)
        Public CAMPOCONCEPTO As New FixedLengthString(40)
        Public LIBRE2 As New FixedLengthString(8)

    End Class

    'REGISTRO OPCIONAL ONCE-300 No hay.
    'POS LONG CONTENIDO
    '  1 - 2 2 DATO
    '  3 - 4 2 DATO
    '  5 - 13 9 DATO
    ' 14 - 16 3 DATO
    ' 17 - 28 12 DATO
    ' 29 - 68 40 DATO
    ' 69 - 108 40 DATO
    '109 - 143 35 DATO
    '144 - 148 5 DATO
    '149 - 162 14 Libre

    Public Class tpOpcional

        ''' <summary>
        ''' The running ends are 4, 13, 16, 28, 68, 108, 143, 148 and 162. CODREF and APELLIDO1_RES
        ''' have the same widths and places as in tpIndividualObliatorio.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public CODREF As New FixedLengthString(12)
        Public APELLIDO1_RES As New FixedLengthString(40)
        Public DIRECCION As New FixedLengthString(40)
        Public CIUDAD As New FixedLengthString(35)
        Public CP As New FixedLengthString(5)
        Public Libre As New FixedLengthString(14)

    End Class

    'REGISTROS DE TOTAL POR ORDENANTE
    'POS LONG CONTENIDO
    '  1 - 2   2   DATO
    '  3 - 4   2   DATO
    '  5 - 13  9   DATO
    '14 - 16   3   DATO
    '17 - 28  12   LIBRE
    '29 - 68  40   LIBRE
    '69 - 88  20   LIBRE
    '89 - 98  10   DATO
    '99 - 104  6   LIBRE
    '105 - 114 10  LIBRE
    '115 - 124 10  LIBRE
    '125 - 144 20  LIBRE
    '145 - 162 18  LIBRE

    Public Class tpTotalOrdenante
        ''' <summary>
        ''' The running ends are 4, 13, 16, 28, 68, 88, 98, 104, 114, 124, 144 and 162. By these
        ''' widths SUMIMP fills 89-98, NDOMICILIACIONES fills 105-114 and NREGISTROS fills 115-124.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public LIBRE1 As New FixedLengthString(12)
        Public LIBRE2 As New FixedLengthString(40)
        Public LIBRE3 As New FixedLengthString(20)
        Public SUMIMP As New FixedLengthString(10)
        Public LIBRE4 As New FixedLengthString(6)
        Public NDOMICILIACIONES As New FixedLengthString(10)
        Public NREGISTROS As New FixedLengthString(10)
        Public LIBRE5 As New FixedLengthString(20)
        Public LIBRE6 As New FixedLengthString(18)
    End Class


    'REGISTRO DE TOTAL GENERAL
    ' 1 - 2 2   DATO
    ' 3 - 4   2   DATO
    ' 5 - 13  9   DATO
    '14 - 16   3   DATO
    '17 - 28  12   LIBRE
    '29 - 68  40   LIBRE
    '69 - 72   4   DATO
    '73 - 88  16   LIBRE
    '89 - 98  10   DATO
    '99 - 104  6   LIBRE
    '105 - 114 10  LIBRE
    '115 - 124 10  LIBRE
    '125 - 144 20  LIBRE
    '145 - 162 18  LIBRE
    Public Class tpTotalGeneral
        ''' <summary>
        ''' This class matches tpTotalOrdenante, except that its first 20 blank characters after
        ''' position 68 are split. NORDENANTES takes 69-72 and LIBRE3 takes 73-88, so SUMIMP still
        ''' starts at 89.
        ''' </summary>
        Public CODREG As New FixedLengthString(2)
        Public CODDATO As New FixedLengthString(2)
        Public NIF As New FixedLengthString(9)
        Public SUFIJO As New FixedLengthString(3)
        Public LIBRE1 As New FixedLengthString(12)
        Public LIBRE2 As New FixedLengthString(40)
        ''' <summary>
        ''' The field holds four characters, so a longer value will not fit in the slot.
        ''' </summary>
        Public NORDENANTES As New FixedLengthString(4)
        Public LIBRE3 As New FixedLengthString(16)
        Public SUMIMP As New FixedLengthString(10)
        Public LIBRE4 As New FixedLengthString(6)
        Public NDOMICILIACIONES As New FixedLengthString(10)
        Public NREGISTROS As New FixedLengthString(10)
        Public LIBRE5 As New FixedLengthString(20)
        Public LIBRE6 As New FixedLengthString(18)
    End Class

    'REGISTRO INFORME
    'Para crear el informe, no existe Cuadernillo 19, pero nosotros lo creamos.
    Public Class tpInforme
        ''' <summary>
        ''' These widths add up to 483, not 162, so this layout is not one of the 162-character
        ''' records. CODREF (13), APELLIDO1_RES (41) and NCUENTA_CLI (11) are each one character
        ''' wider than the matching record fields, and NBANCO has 27 characters against 4.
        ''' </summary>
        Public TITULO As New FixedLengthString(35)
        Public RAZONSOCIAL As New FixedLengthString(40)
        Public DESCBANCO As New FixedLengthString(40)
        Public NBANCO As New FixedLengthString(27)
        Public SUCURSAL As New FixedLengthString(4)
        Public DC As New FixedLengthString(2)
        Public NCUENTA As New FixedLengthString(10)
        Public FEMISION As New FixedLengthString(22)
        Public FCARGO As New FixedLengthString(25)
        Public CODREF As New FixedLengthString(13)
        Public APELLIDO1_RES As New FixedLengthString(41)
        Public NBANCO_CLI As New FixedLengthString(4)
        Public SUCURSAL_CLI As New FixedLengthString(4)
        Public DC_CLI As New FixedLengthString(2)
        Public NCUENTA_CLI As New FixedLengthString(11)
        Public IMPORTE As New FixedLengthString(10)
        Public TOTAL As New FixedLengthString(21)
        ''' <summary>
        ''' TXT1 to TXT4 are 13, 41, 21 and 11 characters wide, the same widths as CODREF,
        ''' APELLIDO1_RES, TOTAL and NCUENTA_CLI. TXT5 to TXT8 repeat that set of widths.
        ''' </summary>
        Public TXT1 As New FixedLengthString(13)
        Public TXT2 As New FixedLengthString(41)
        Public TXT3 As New FixedLengthString(21)
        Public TXT4 As New FixedLengthString(11)
        Public TXT5 As New FixedLengthString(13)
        Public TXT6 As New FixedLengthString(41)
        Public TXT7 As New FixedLengthString(21)
        Public TXT8 As New FixedLengthString(11)

    End Class

#End Region

End Module
