''' <summary>
''' Windows form that copies the year of text_1's date value into text_2, both on load and on every
''' value change, while its two buttons only close the form.
''' </summary>
Public Class DiasInhabil_F_General
    Dim ultimoBoton As New ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' Both the accept and close buttons run this handler, so accepting saves nothing and simply
    ''' closes the form.
    ''' </summary>
    Private Sub TBtnAceptar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click, TBtnCerrar.Click
        Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnAceptar_Click2", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub text_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_1.ValueChanged
        cargarAño()
    End Sub

    Private Sub cargarAño()
        Try
            text_2.Text = text_1.Value.Year.ToString()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DiasInhabil", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub DiasInhabil_F_General_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needed because ValueChanged may not fire for the initial value, which would leave text_2
        ' empty.
        cargarAño()
    End Sub
End Class
