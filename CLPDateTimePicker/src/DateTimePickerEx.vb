' The program's date picker: a DateTimePicker that shows the *Disabled colours while it is disabled.
Public Class DateTimePickerEx
    Inherits DateTimePicker

    Private _fondo, _letra As Color    ' set on the control; Empty is the default colour
    Private _backColorDisabled, _foreColorDisabled As Color

    ' As on .NET, the Custom format without a CustomFormat shows (and gives as Text) the short date; Mono's picker
    ' shows nothing and gives "" as Text, so such a date was neither seen nor saved.
    Public Sub New()
        CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Sub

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

    ' As on .NET, text given to the picker is read with the current culture, a date with its time too
    ' ("20/12/2026 0:00:00"); Mono's picker only reads it in its own display format.
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            Dim fecha As Date
            If Date.TryParse(value, fecha) Then Me.Value = fecha Else MyBase.Text = value
        End Set
    End Property

    ' As on .NET, ticking or clearing the check box by mouse or keyboard raises ValueChanged; Mono's picker does not.
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Dim antes As Boolean = Checked
        MyBase.OnMouseDown(e)
        If antes <> Checked Then OnValueChanged(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        Dim antes As Boolean = Checked
        MyBase.OnKeyDown(e)
        If antes <> Checked Then OnValueChanged(EventArgs.Empty)
    End Sub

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
