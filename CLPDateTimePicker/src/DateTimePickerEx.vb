' The program's date picker: a DateTimePicker that shows the *Disabled colours while it is disabled.
Public Class DateTimePickerEx
    Inherits DateTimePicker

    Private _fondo, _letra As Color
    Private _backColorDisabled, _foreColorDisabled As Color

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

    Private Sub Pintar()
        If Not Enabled Then
            If _fondo.IsEmpty Then
                _fondo = BackColor
                _letra = ForeColor
            End If
            If Not _backColorDisabled.IsEmpty Then BackColor = _backColorDisabled
            If Not _foreColorDisabled.IsEmpty Then ForeColor = _foreColorDisabled
        ElseIf Not _fondo.IsEmpty Then
            BackColor = _fondo
            ForeColor = _letra
            _fondo = Color.Empty
        End If
    End Sub
End Class
