' Mensajes de agenda que mandan las fichas al grabar o borrar una relación, según los avisos de agenda
' (CfgAgenda: qué pestaña avisa a qué grupo; CfgAgeEnvio: a quién).
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>
    ''' Por cada aviso de la pestaña idCfgCampoRel para un grupo del usuario, una entrada de agenda de hoy
    ''' con el mensaje, del primer tipo de cita, enlazada al registro grabado (idTablaRel, NomTablaRel,
    ''' NomFormulario): el usuario que graba es su propietario (enviado por) y cada destinatario del aviso
    ''' la recibe sin leer (RLAgePer).
    ''' </summary>
    Public Sub EnviarMensajes(ByVal idCfgCampoRel As Integer, ByVal idUsuario As Integer, ByVal idTabla As Integer, _
                              ByVal idTablaRel As Integer, ByVal tablaRel As String, ByVal nombreForm As String)
        Dim dtAvisos, dtDestinatarios As DataTable
        Dim idAgeDiario As Integer
        Conexion.AgregarParametro("idCfgCampo", idCfgCampoRel)
        Conexion.AgregarParametro("idCfgUsuario", idUsuario)
        dtAvisos = Conexion.CargarDataTable("SELECT idCfgAgenda, Mensaje FROM CfgAgenda WHERE idCfgCampo=@idCfgCampo AND idCfgGrupo IN (SELECT idCfgGrupo FROM CfgRUsuGru WHERE idCfgUsuario=@idCfgUsuario)", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
        For Each aviso As DataRow In dtAvisos.Rows
            Conexion.AgregarParametro("idCfgAgenda", aviso("idCfgAgenda"))
            dtDestinatarios = Conexion.CargarDataTable("SELECT CfgUsuario.idPersonal FROM CfgAgeEnvio INNER JOIN CfgUsuario ON CfgAgeEnvio.idCfgUsuario = CfgUsuario.idCfgUsuario WHERE CfgAgeEnvio.idCfgAgenda=@idCfgAgenda", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            If dtDestinatarios.Rows.Count > 0 Then
                idAgeDiario = Conexion.CargarDataTable("SELECT ISNULL(MAX(idAgeDiario),0) + 1 FROM AgeDiario", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)
                Conexion.AgregarParametro("idAgeDiario", idAgeDiario)
                Conexion.AgregarParametro("Mensaje", aviso("Mensaje").ToString)
                Conexion.AgregarParametro("Fecha", Date.Today)
                Conexion.AgregarParametro("Hora", Format(Now, "HH:mm"))
                Conexion.AgregarParametro("idTablaRel", idTablaRel)
                Conexion.AgregarParametro("NomTablaRel", tablaRel)
                Conexion.AgregarParametro("NomFormulario", nombreForm)
                Conexion.EjecutarSQL("INSERT INTO AgeDiario (idAgeDiario, Descripcion, Fecha, HoraInicio, HoraFinal, idClasificacionAgeDiario, Asunto, Ubicacion, FecInicio, FecFin, idTipCita, DiasAntelacion, idTablaRel, NomTablaRel, NomFormulario) " & _
                                     "SELECT @idAgeDiario, @Mensaje, @Fecha, @Hora, @Hora, 0, @Mensaje, '', @Fecha, @Fecha, MIN(idTipCita), 0, @idTablaRel, @NomTablaRel, @NomFormulario FROM TipCita", ConexionSQLSERVER.tipoAcceso.D)
                Conexion.AgregarParametro("idAgeDiario", idAgeDiario)
                Conexion.AgregarParametro("idCfgUsuario", idUsuario)
                Conexion.EjecutarSQL("INSERT INTO RLAgePer (idRLAgePer, idAgeDiario, idPersonal, Propietario, Leido, Confirmado, idPerLeyenda, Hecho) " & _
                                     "SELECT (SELECT ISNULL(MAX(idRLAgePer),0) + 1 FROM RLAgePer), @idAgeDiario, idPersonal, 1, 1, 1, 0, 0 FROM CfgUsuario WHERE idCfgUsuario=@idCfgUsuario AND idPersonal IS NOT NULL", ConexionSQLSERVER.tipoAcceso.D)
                For Each destinatario As DataRow In dtDestinatarios.Rows
                    Conexion.AgregarParametro("idAgeDiario", idAgeDiario)
                    Conexion.AgregarParametro("idPersonal", destinatario("idPersonal"))
                    Conexion.EjecutarSQL("INSERT INTO RLAgePer (idRLAgePer, idAgeDiario, idPersonal, Propietario, Leido, Confirmado, idPerLeyenda, Hecho) " & _
                                         "SELECT ISNULL(MAX(idRLAgePer),0) + 1, @idAgeDiario, @idPersonal, 0, 0, 0, 0, 0 FROM RLAgePer " & _
                                         "HAVING NOT EXISTS (SELECT * FROM RLAgePer WHERE idAgeDiario=@idAgeDiario AND idPersonal=@idPersonal)", ConexionSQLSERVER.tipoAcceso.D)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Borra las entradas de agenda enlazadas al registro idTablaRel de tablaRel y su reparto.
    ''' </summary>
    Public Sub EliminarMensajes(ByVal idTablaRel As Integer, ByVal tablaRel As String)
        Conexion.AgregarParametro("idTablaRel", idTablaRel)
        Conexion.AgregarParametro("NomTablaRel", tablaRel)
        Conexion.EjecutarSQL("DELETE FROM RLAgePer WHERE idAgeDiario IN (SELECT idAgeDiario FROM AgeDiario WHERE idTablaRel=@idTablaRel AND NomTablaRel=@NomTablaRel)", ConexionSQLSERVER.tipoAcceso.D)
        Conexion.AgregarParametro("idTablaRel", idTablaRel)
        Conexion.AgregarParametro("NomTablaRel", tablaRel)
        Conexion.EjecutarSQL("DELETE FROM AgeDiario WHERE idTablaRel=@idTablaRel AND NomTablaRel=@NomTablaRel", ConexionSQLSERVER.tipoAcceso.D)
    End Sub

End Class
