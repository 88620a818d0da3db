' The program's text box: CbTipoTexto filters and changes what is typed, CbFormat formats the text when the box
' is left, validar() refuses a required box left empty, and the *Disabled colours show while it is disabled or
' read-only. CbBuscarEntidad/CbBuscarPosicion name the table and column a lookup box shows.
Imports System.Globalization

Public Class TextBoxEx
    Inherits TextBox

    Private _tipo As TipTexto
    Private _fondo, _letra As Color    ' set on the control; Empty is the default colour
    Private _backColorDisabled, _foreColorDisabled As Color
    Private _buscarEntidad As String = ""
    Private _tipoCierre As TipTexto?    ' the kind that closes again a read-only box the code opened

    Public Property CbFormat As tbFormats
    Public Property CbDecimals As Byte = 2
    Public Property CbDecSeparator As Char
    Public Property CbEsRequerido As Boolean
    Public Property CbBuscarPosicion As Integer
    Public Property CbUserValues As Object

    Public Property CbBuscarEntidad As String
        Get
            Return _buscarEntidad
        End Get
        Set(ByVal value As String)
            _buscarEntidad = If(value, "")
        End Set
    End Property

    ' sololectura makes the box read-only; leaving sololectura for another kind makes it editable again.
    ' The code opens a read-only box for typing by giving it another kind for Nuevo / Editar (001 noVacio,
    ' 048 Alfanumericos, 043 TipTexto, 015/016 OBLIGATORIO) and closes it by giving back the kind it had. The
    ' designers set the kind before ReadOnly, so a box they alone make read-only stays read-only.
    Public Property CbTipoTexto As TipTexto
        Get
            Return _tipo
        End Get
        Set(ByVal value As TipTexto)
            If value = TipTexto.sololectura Then
                [ReadOnly] = True
            ElseIf _tipo = TipTexto.sololectura Then
                [ReadOnly] = False
            ElseIf _tipoCierre.HasValue Then
                If value = _tipoCierre Then
                    [ReadOnly] = True
                    _tipoCierre = Nothing
                End If
            ElseIf [ReadOnly] AndAlso value <> _tipo Then
                _tipoCierre = _tipo
                [ReadOnly] = False
            End If
            _tipo = value
        End Set
    End Property

    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As Color)
            _fondo = value
            MyBase.BackColor = value
        End Set
    End Property

    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As Color)
            _letra = value
            MyBase.ForeColor = value
        End Set
    End Property

    Public Property BackColorDisabled As Color
        Get
            Return _backColorDisabled
        End Get
        Set(ByVal value As Color)
            _backColorDisabled = value
            Pintar()
        End Set
    End Property

    Public Property ForeColorDisabled As Color
        Get
            Return _foreColorDisabled
        End Get
        Set(ByVal value As Color)
            _foreColorDisabled = value
            Pintar()
        End Set
    End Property

    ' Returns True when the box is in error (required and empty), after telling the user; False when it may be saved.
    Public Function validar() As Boolean
        If (CbEsRequerido OrElse _tipo = TipTexto.noVacio OrElse _tipo = TipTexto.OBLIGATORIO) AndAlso Text.Trim = "" Then
            MessageBox.Show("Este campo es obligatorio, rellénelo antes de continuar.", Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Focus()
            Return True
        End If
        Return False
    End Function

    Private Function Separador() As Char
        If CbDecSeparator = Nothing Then Return CChar(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Return CbDecSeparator
    End Function

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        Dim c As Char = e.KeyChar
        If Not Char.IsControl(c) Then
            Select Case _tipo
                Case TipTexto.Maiscula, TipTexto.Mayuscula, TipTexto.Mayusculas, TipTexto.T_Mayusculas, TipTexto.TipTextoMayusculas
                    e.KeyChar = Char.ToUpper(c)
                Case TipTexto.Minuscula
                    e.KeyChar = Char.ToLower(c)
                Case TipTexto.SinTilde
                    If Char.ToLower(c) <> "ñ"c Then e.KeyChar = c.ToString.Normalize(System.Text.NormalizationForm.FormD)(0)
                Case TipTexto.Entero, TipTexto.Integer, TipTexto.SoloNumeros
                    e.Handled = Not Char.IsDigit(c)
                Case TipTexto.Numeric, TipTexto.Numero, TipTexto.NumerosDecimales
                    If c = "."c OrElse c = ","c Then
                        e.KeyChar = Separador()
                        e.Handled = Text.Contains(Separador())
                    ElseIf c = "-"c Then
                        e.Handled = SelectionStart <> 0 OrElse Text.Contains("-")
                    Else
                        e.Handled = Not Char.IsDigit(c)
                    End If
            End Select
        End If
        MyBase.OnKeyPress(e)
    End Sub

    ' Number formats apply to a text that is a number, and only when the result fits in MaxLength.
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        Dim texto As String = Text.Trim
        Dim nuevo As String = texto
        Dim numero As Double
        Dim esNumero As Boolean = Double.TryParse(texto.Replace(Separador(), "."c), NumberStyles.Float, CultureInfo.InvariantCulture, numero)
        Select Case CbFormat
            Case tbFormats.Decimales, tbFormats.Decimal2, tbFormats.Dinero, tbFormats.Importe, tbFormats.Moneda, tbFormats.Euros,
                 tbFormats.Porcentaje, tbFormats.Numerico_Punto_Decimal, tbFormats.NumDecimal_No_Negativo
                If esNumero Then nuevo = numero.ToString("F" & CbDecimals, CultureInfo.InvariantCulture).Replace("."c, Separador())
            Case tbFormats.Entero, tbFormats.Integer, tbFormats.T_Integer, tbFormats.NUMERICO_ENTERO, tbFormats.NumeroEntero,
                 tbFormats.Numero_Natural, tbFormats.No_decimal, tbFormats.Numerico_sin_decimales_positivo
                If esNumero Then nuevo = Math.Round(numero).ToString("0", CultureInfo.InvariantCulture)
            Case tbFormats.Hora
                Dim hora As Date
                If esNumero AndAlso numero >= 0 AndAlso numero < 24 AndAlso numero = Math.Floor(numero) Then
                    nuevo = CInt(numero).ToString("00") & ":00"
                ElseIf Date.TryParse(texto, hora) Then
                    nuevo = hora.ToString("HH:mm")
                End If
            Case tbFormats.Autorellenar_ceros
                If texto <> "" AndAlso texto.All(AddressOf Char.IsDigit) Then nuevo = texto.PadLeft(MaxLength, "0"c)
            Case tbFormats.Mayusculas
                nuevo = texto.ToUpper
        End Select
        If nuevo <> texto AndAlso nuevo.Length <= MaxLength Then Text = nuevo
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Pintar()
    End Sub

    Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
        MyBase.OnReadOnlyChanged(e)
        Pintar()
    End Sub

    ' While disabled or read-only the box shows the *Disabled colours, otherwise the colours set on it.
    Private Sub Pintar()
        Dim apagado As Boolean = Not Enabled OrElse [ReadOnly]
        MyBase.BackColor = If(apagado AndAlso Not _backColorDisabled.IsEmpty, _backColorDisabled, _fondo)
        MyBase.ForeColor = If(apagado AndAlso Not _foreColorDisabled.IsEmpty, _foreColorDisabled, _letra)
    End Sub
End Class
