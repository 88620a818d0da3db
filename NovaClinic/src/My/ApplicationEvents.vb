Namespace My
    Partial Friend Class MyApplication
        ' Un error que ningún Try recoge (p. ej. abrir un fichero exportado sin programa asociado) se
        ' muestra y el programa sigue, como hace Windows Forms.
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(e.Exception.Message, "NovaClinic", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
