' Actualización del programa al entrar en el login.
Public Class General

    Public Sub actualizarSistema(ByVal form As Form, ByVal args As System.Collections.ObjectModel.ReadOnlyCollection(Of String))
        ' No hay servidor de actualizaciones ni versión con la que comparar: el programa sigue como está.
    End Sub

End Class
