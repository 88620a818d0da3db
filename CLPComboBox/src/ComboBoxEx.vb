' The program's combo box: CbTipoTexto filters and changes what is typed in it, CbBuscarEntidad names the table
' its rows come from (id<entidad>/des<entidad>), and the *Disabled colours show while it is disabled.
Public Class ComboBoxEx
    Inherits ComboBox

    ' What the combo lets be typed; every spelling the forms use. Normal (0) lets everything through.
    Public Enum TipTexto
        Normal
        Aleatorio
        Alfabetico
        AlfaNumerico
        Alfanumericos
        Cadena
        Descripcion
        Descriptivo
        Entero
        EnValores
        Letras
        Maiscula
        Mayuscula
        Mayusculas
        Minuscula
        Ninguno
        Numerico
        NumerosEnteros
        Otro
        Self
        SinTilde
        SoloTexto
        Text
        Texto
        TipTexto
        Todos
        T_Mayusculas
        Valor
    End Enum

    Private _fondo, _letra As Color    ' set on the control; Empty is the default colour
    Private _backColorDisabled, _foreColorDisabled As Color
    Private _buscarEntidad As String = ""

    Public Property CbTipoTexto As TipTexto
    Public Property CbBuscarPosicion As Integer
    Public Property CbTabla As Object

    Public Property CbBuscarEntidad As String
        Get
            Return _buscarEntidad
        End Get
        Set(ByVal value As String)
            _buscarEntidad = If(value, "")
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

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        Dim c As Char = e.KeyChar
        If Not Char.IsControl(c) Then
            Select Case CbTipoTexto
                Case TipTexto.Maiscula, TipTexto.Mayuscula, TipTexto.Mayusculas, TipTexto.T_Mayusculas
                    e.KeyChar = Char.ToUpper(c)
                Case TipTexto.Minuscula
                    e.KeyChar = Char.ToLower(c)
                Case TipTexto.Entero, TipTexto.Numerico, TipTexto.NumerosEnteros
                    e.Handled = Not Char.IsDigit(c)
                Case TipTexto.Letras, TipTexto.Alfabetico, TipTexto.SoloTexto
                    e.Handled = Not (Char.IsLetter(c) OrElse c = " "c)
                Case TipTexto.AlfaNumerico, TipTexto.Alfanumericos
                    e.Handled = Not (Char.IsLetterOrDigit(c) OrElse c = " "c)
            End Select
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Pintar()
    End Sub

    ' As on .NET, an item that is not in the list leaves the selection as it is (Mono's ComboBox clears it).
    Public Shadows Property SelectedItem As Object
        Get
            Return MyBase.SelectedItem
        End Get
        Set(ByVal value As Object)
            If value Is Nothing OrElse Items.IndexOf(value) >= 0 Then MyBase.SelectedItem = value
        End Set
    End Property

    ' As on .NET, a new DataSource that leaves the same index selected raises no SelectedIndexChanged (Mono raised it,
    ' so a handler that reloads its own combo never ended).
    Private indiceAntes As Integer = -2
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        indiceAntes = SelectedIndex
        MyBase.OnDataSourceChanged(e)
        indiceAntes = -2
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If SelectedIndex <> indiceAntes Then MyBase.OnSelectedIndexChanged(e)
    End Sub

    ' While disabled the combo shows the *Disabled colours, otherwise the colours set on it.
    Private Sub Pintar()
        Dim apagado As Boolean = Not Enabled
        MyBase.BackColor = If(apagado AndAlso Not _backColorDisabled.IsEmpty, _backColorDisabled, _fondo)
        MyBase.ForeColor = If(apagado AndAlso Not _foreColorDisabled.IsEmpty, _foreColorDisabled, _letra)
    End Sub
End Class
