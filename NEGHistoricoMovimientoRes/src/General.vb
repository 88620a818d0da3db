' Histórico de movimientos de un residente (010): qué plaza ocupa según sus movimientos (ResHistoMovimiento) y
' el estado de las plazas (CfgPlaHabitacionPlaza.idTipEstadoPlaza: 0 libre, 2 ocupada).
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER
    Private idResidente As Integer

    Public Sub New(ByVal pidResidente As Integer)
        idResidente = pidResidente
    End Sub

    ''' <summary>
    ''' La plaza del último movimiento del residente del tipo dado o de un cambio de habitación posterior (tipo
    ''' 9, que 010 anota en cada cambio); 0 si no tiene.
    ''' </summary>
    Public Function ObtenerIDHabitacion(ByVal idTipResMovimiento As Integer) As Integer
        Dim dt As DataTable
        Conexion.AgregarParametro("idResidente", idResidente)
        Conexion.AgregarParametro("idTipResMovimiento", idTipResMovimiento)
        dt = Conexion.CargarDataTable("SELECT TOP 1 idCfgPlaHabitacionPlaza FROM ResHistoMovimiento WHERE idResidente=@idResidente AND idTipResMovimiento IN (@idTipResMovimiento, 9) ORDER BY idResHistoMovimiento DESC", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CInt(dt.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Deja libre la plaza y cierra con la fecha de hoy (dd/MM/yyyy) los movimientos abiertos del residente en ella.
    ''' </summary>
    Public Sub LiberarHabitacion(ByVal idCfgPlaHabitacionPlaza As Integer)
        Conexion.AgregarParametro("idPlaza", idCfgPlaHabitacionPlaza)
        Conexion.EjecutarSQL("UPDATE CfgPlaHabitacionPlaza SET idTipEstadoPlaza=0, idResidente=NULL WHERE idCfgPlaHabitacionPlaza=@idPlaza", ConexionSQLSERVER.tipoAcceso.D)
        Conexion.AgregarParametro("idPlaza", idCfgPlaHabitacionPlaza)
        Conexion.AgregarParametro("idResidente", idResidente)
        Conexion.AgregarParametro("Hoy", Format(Date.Today, "dd/MM/yyyy"))
        Conexion.EjecutarSQL("UPDATE ResHistoMovimiento SET FecFin=@Hoy WHERE idCfgPlaHabitacionPlaza=@idPlaza AND idResidente=@idResidente AND ISNULL(FecFin,'')=''", ConexionSQLSERVER.tipoAcceso.D)
    End Sub

    ''' <summary>
    ''' La plaza pasa a ocupada por el residente.
    ''' </summary>
    Public Sub OcuparHabitacion(ByVal idCfgPlaHabitacionPlaza As Integer)
        Conexion.AgregarParametro("idPlaza", idCfgPlaHabitacionPlaza)
        Conexion.AgregarParametro("idResidente", idResidente)
        Conexion.EjecutarSQL("UPDATE CfgPlaHabitacionPlaza SET idTipEstadoPlaza=2, idResidente=@idResidente WHERE idCfgPlaHabitacionPlaza=@idPlaza", ConexionSQLSERVER.tipoAcceso.D)
    End Sub

End Class
