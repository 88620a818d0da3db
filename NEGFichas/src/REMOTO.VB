Imports DATConSQLServer
Public Class Remoto

    Private Servidor As String
    Private BDDatos As String
    Private BDSeguridad As String
    Private Conexion As ConexionSQLSERVER
    Public Sub New(ByVal pServidor As String, ByVal pBDDatos As String, ByVal pBDSeguridad As String)
        Servidor = pServidor
        BDDatos = pBDDatos
        BDSeguridad = pBDSeguridad
        Conexion = New ConexionSQLSERVER(Servidor, BDDatos, BDSeguridad)
    End Sub

    Public Function EjecutarSQL(ByVal cadenaSQL As String, _
                                Optional ByVal tipAcceso As NEGGeneral.General.tipoAcceso = NEGGeneral.General.tipoAcceso.MultiUsuarioReadWrite) As Integer
        Try
            Conexion.EjecutarSQL(cadenaSQL, tipAcceso)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarSQL", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function EjecutarSelect(ByVal cadenaSQL As String, _
                                   Optional ByVal tipAcceso As NEGGeneral.General.tipoAcceso = NEGGeneral.General.tipoAcceso.MultiUsuarioReadWrite) As DataTable
        Return Conexion.CargarDataTable(cadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.ConsultaNormal, tipAcceso)
    End Function
    '################################
    'Calcular id maxima
    '################################
    Public Function CalcularIdMaximo(ByVal Tabla As String, Optional ByVal TipoAcceso As NEGGeneral.General.tipoAcceso = NEGGeneral.General.tipoAcceso.MultiUsuarioReadWrite) As Integer
        Return CInt(Me.EjecutarSelect("Select ISNULL(Max(id" & Tabla & "),0) + 1  From " & Tabla & "", TipoAcceso).Rows(0).Item(0))
    End Function
End Class
