' Reglas de la ficha de personal (052): edades, días entre fechas, letra del DNI, casilla predeterminada de
' banco y domicilio, tipo de cita y día de horario sin repetir. idTabla es el idPersonal de la ficha e
' idTablaRel la fila de la relación que se está editando (-1 si es nueva).
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER
    Private idPersonal As Integer
    Private idRelacion As Integer

    Public Sub New(ByVal idTabla As Object, ByVal idTablaRel As Object)
        idPersonal = Val(idTabla & "")
        idRelacion = Val(idTablaRel & "")
    End Sub

    ''' <summary>
    ''' Recalcula la edad (PerAnexo.Edad) de la fecha de nacimiento de cada anexo del empleado.
    ''' </summary>
    Public Sub ActulizarEdadPersonal()
        Dim dtAnexos As DataTable
        Conexion.AgregarParametro("idPersonal", idPersonal)
        dtAnexos = Conexion.CargarDataTable("SELECT idPerAnexo, FecNacimiento FROM PerAnexo WHERE idPersonal=@idPersonal AND FecNacimiento IS NOT NULL", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
        For Each anexo As DataRow In dtAnexos.Rows
            Conexion.AgregarParametro("Edad", CalcularEdad(CDate(anexo("FecNacimiento"))))
            Conexion.AgregarParametro("idPerAnexo", anexo("idPerAnexo"))
            Conexion.EjecutarSQL("UPDATE PerAnexo SET Edad=@Edad WHERE idPerAnexo=@idPerAnexo", ConexionSQLSERVER.tipoAcceso.D)
        Next
    End Sub

    ''' <summary>
    ''' True cuando el empleado ya tiene en tablaRel una fila predeterminada.
    ''' </summary>
    Public Function ComprobarSiTieneCasillaActiva(ByVal tablaRel As String, ByVal tabla As String) As Boolean
        Conexion.AgregarParametro("id", idPersonal)
        Return CInt(Conexion.CargarDataTable("SELECT COUNT(*) FROM " & tablaRel & " WHERE id" & tabla & "=@id AND Predeterminado=1", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)) > 0
    End Function

    ''' <summary>
    ''' Deja predeterminada sólo la fila idTablaRel de tablaRel: las demás del empleado pasan a 0.
    ''' </summary>
    Public Sub UpdateCasillaActiva(ByVal tablaRel As String, ByVal tabla As String)
        Conexion.AgregarParametro("id", idPersonal)
        Conexion.AgregarParametro("idRel", idRelacion)
        Conexion.EjecutarSQL("UPDATE " & tablaRel & " SET Predeterminado=0 WHERE id" & tabla & "=@id AND id" & tablaRel & "<>@idRel", ConexionSQLSERVER.tipoAcceso.D)
    End Sub

    Public Function CalculoDiasEntreFechas(ByVal fechaInicio As Date, ByVal fechaFin As Date) As Integer
        Return CInt(DateDiff(DateInterval.Day, fechaInicio, fechaFin))
    End Function

    Public Function CalcularEdad(ByVal fechaNacimiento As Date) As Integer
        Dim edad As Integer = Date.Today.Year - fechaNacimiento.Year
        If Date.Today < fechaNacimiento.AddYears(edad) Then edad -= 1
        Return edad
    End Function

    ''' <summary>
    ''' Letra de control del DNI (o del NIE: X, Y, Z cuentan como 0, 1, 2): resto de dividir el número entre
    ''' 23 en la tabla TRWAGMYFPDXBNJZSQVHLCKE. Cadena vacía si no es un número.
    ''' </summary>
    Public Function DevolverLetraDNI(ByVal numero As String) As String
        Dim cifras As String = numero.Trim.ToUpper
        If cifras.Length > 0 AndAlso "XYZ".Contains(cifras.Substring(0, 1)) Then cifras = "XYZ".IndexOf(cifras.Substring(0, 1)) & cifras.Substring(1)
        If cifras = "" OrElse Not cifras.All(AddressOf Char.IsDigit) Then Return ""
        Return "TRWAGMYFPDXBNJZSQVHLCKE".Substring(CInt(CLng(cifras) Mod 23), 1)
    End Function

    ''' <summary>
    ''' True cuando ninguna otra configuración de citas del empleado usa el tipo de cita idTipAgeCita.
    ''' </summary>
    Public Function ComprobarTipoCita(ByVal idTipAgeCita As String) As Boolean
        Conexion.AgregarParametro("idPersonal", idPersonal)
        Conexion.AgregarParametro("idTipAgeCita", Val(idTipAgeCita))
        Conexion.AgregarParametro("idRel", idRelacion)
        Return CInt(Conexion.CargarDataTable("SELECT COUNT(*) FROM PerCfgAgeCita WHERE idPersonal=@idPersonal AND idTipAgeCita=@idTipAgeCita AND idPerCfgAgeCita<>@idRel", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)) = 0
    End Function

    ''' <summary>
    ''' True cuando el empleado no tiene otro turno (PerHorario) el día de la semana idTipDia.
    ''' </summary>
    Public Function ComprobarSiElDiaEstaLibre(ByVal idTipDia As Object) As Boolean
        Conexion.AgregarParametro("idPersonal", idPersonal)
        Conexion.AgregarParametro("idTipDia", Val(idTipDia & ""))
        Conexion.AgregarParametro("idRel", idRelacion)
        Return CInt(Conexion.CargarDataTable("SELECT COUNT(*) FROM PerHorario WHERE idPersonal=@idPersonal AND idTipDia=@idTipDia AND idPerHorario<>@idRel", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)) = 0
    End Function

End Class
