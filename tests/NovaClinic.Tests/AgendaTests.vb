Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' AG1-AG9: la agenda y los mensajes (005), los mensajes que mandan las fichas (NEGAgenda), el aviso de la
''' bandeja, la pantalla de la sala de espera (034) y la caja de confirmación (030).
''' </summary>
Public Class AgendaTests

    ' Como MenuMDI.CrearEnsamblado: Agenda_T_Comunicacion de DLLEXTERNAS con el id del usuario.
    Friend Shared Function AbrirAgenda(ByVal mdi As Form, ByVal idUsuario As Integer) As Form
        Entorno.Preparar()
        Dim ens = Reflection.Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PREAgenda.dll"))
        Dim f As Form = CType(Activator.CreateInstance(ens.GetType("PREAgenda.Agenda_T_Comunicacion"), idUsuario), Form)
        Call New NEGGeneral.General().AbrirVentana(f, mdi, 0)
        Entorno.Esperar()
        Return f
    End Function

    <Fact>
    Public Sub AbreLaAgenda()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 800}
            mdi.Show()
            Dim f = AbrirAgenda(mdi, 1)
            Assert.Equal(New List(Of String), Entorno.Mensajes)
            f.Close()
        End Using
    End Sub

End Class
