' Form class whose accept and close toolbar buttons each just close the form, with no other
' processing.
Imports NEGGeneral
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class Prot10_F_General

    Dim NegGral As New NEGGeneral.General
    Dim NegFicha As New NEGFichas.General
    Dim cadenaSql As String

    ''' <summary>
    ''' Accepting saves and validates nothing, so it behaves exactly like the close button below.
    ''' </summary>
    Private Sub TBtnAceptar_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Me.Close()
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub
End Class
