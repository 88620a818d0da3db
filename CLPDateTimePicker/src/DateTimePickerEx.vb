' The program's date picker: a DateTimePicker that shows the *Disabled colours while it is disabled.
Public Class DateTimePickerEx
    Inherits DateTimePicker

    Private _fondo, _letra As Color    ' set on the control; Empty is the default colour
    Private _backColorDisabled, _foreColorDisabled As Color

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

    ' As on .NET, a text is read as any date or time of the current culture (Mono's picker only takes its own
    ' format, so "6:23" failed on an "HH:mm" picker); an empty text resets the value.
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                MyBase.Text = value
            Else
                Me.Value = DateTime.Parse(value, Globalization.CultureInfo.CurrentCulture)
            End If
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

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Pintar()
    End Sub

    ' While disabled the picker shows the *Disabled colours, otherwise the colours set on it.
    Private Sub Pintar()
        Dim apagado As Boolean = Not Enabled
        MyBase.BackColor = If(apagado AndAlso Not _backColorDisabled.IsEmpty, _backColorDisabled, _fondo)
        MyBase.ForeColor = If(apagado AndAlso Not _foreColorDisabled.IsEmpty, _foreColorDisabled, _letra)
    End Sub
End Class
