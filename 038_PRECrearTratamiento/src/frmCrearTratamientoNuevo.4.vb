Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    Private Sub LimpiarCajasCabecera()
        Try
            For Each c As Object In SplitContainer2.Panel1.Controls
                If TypeOf (c) Is CLPTextBox.TextBoxEx Then
                    If c.CbBuscarPosicion >= 0 And c.CbBuscarEntidad <> "CfgContador" And c.CbTipoTexto = CLPTextBox.TipTexto.Texto And c.CbBuscarEntidad <> "" Then
                        c.Text = ""
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarCajasCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
