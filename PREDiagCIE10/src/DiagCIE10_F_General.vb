' Simple record form whose accept and close toolbar buttons both just close the window, with no
' other work done here.
Imports NEGGeneral
Imports NEGFichas

Public Class DiagCIE10_F_General
    Inherits PREFormFichaSimple.FormFichaSimple

    Private NegocioGeneral As New NEGGeneral.General
    Private NegFicha As New NEGFichas.General
    Private cadenaSql As String

    ''' <summary>
    ''' Handles the inherited accept button's click event.
    ''' </summary>
    Private Sub TBtnAceptar_Click2(sender As Object, e As EventArgs) Handles TBtnAceptar.Click
        Me.Close()
    End Sub

    Private Sub TBtnCerrar_Click2(sender As Object, e As EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

End Class
