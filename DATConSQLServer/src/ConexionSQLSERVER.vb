' Conexión con SQL Server (System.Data.SqlClient); gest_bd.cfg junto al ejecutable: servidor, BD de datos, BD de seguridad.
Imports System.Data.SqlClient
Imports System.IO

Public Class ConexionSQLSERVER

    ' Los enums de NEGGeneral y NEGGeneralAdvGrid llegan por su valor: 1 y 3 procedimiento, 4 nombre de tabla, el resto texto SQL.
    Public Enum tipoConsulta
        S = 0
        SQL = 0
        ConsultaNormal = 0
        SoloLectura = 0
        Procedimiento = 1
        FormCombo = 4
    End Enum

    ' 1 es la base de datos de seguridad; cualquier otro valor, la de datos.
    Public Enum tipoAcceso
        D = 0
        SoloLectura = 0
        MultiUsuarioReadWrite = 0
        S = 1
    End Enum

    Private servidor As String
    Private bdDatos As String
    Private bdSeguridad As String
    ''' <summary>
    ''' Parameters waiting for the next query. AgregarParametro fills the list, and the next
    ''' CargarDataTable or EjecutarSQL uses it and then empties it, even if the call fails. Add
    ''' parameters just before the call that needs them; a name added twice is sent twice.
    ''' </summary>
    Public Parametros As New List(Of SqlParameter)

    Public Sub New()
        ' The file holds three lines in order: server, data database, security database. If it has
        ' fewer lines, ReadLine returns Nothing and Trim throws, but Finally still closes the
        ' reader.
        Dim sr As New StreamReader(My.Application.Info.DirectoryPath & "\gest_bd.cfg")
        Try
            servidor = sr.ReadLine().Trim
            bdDatos = sr.ReadLine().Trim
            bdSeguridad = sr.ReadLine().Trim
        Finally
            sr.Close()
        End Try
    End Sub

    Public Sub New(ByVal servidor As String, ByVal bdDatos As String, ByVal bdSeguridad As String)
        Me.servidor = servidor
        Me.bdDatos = bdDatos
        Me.bdSeguridad = bdSeguridad
    End Sub

    Public ReadOnly Property DevServidor() As String
        Get
            Return servidor
        End Get
    End Property

    Public ReadOnly Property DevBaseDatos() As String
        Get
            Return bdDatos
        End Get
    End Property

    Public ReadOnly Property DevBaseDatosSEG() As String
        Get
            Return bdSeguridad
        End Get
    End Property

    Public ReadOnly Property UsuBBDD() As String
        Get
            Return "sa"
        End Get
    End Property

    Public ReadOnly Property PassBBDD() As String
        Get
            Return "sa"
        End Get
    End Property

    Private Function CadenaConexion(ByVal acceso As tipoAcceso) As String
        Dim bd As String = If(acceso = tipoAcceso.S, bdSeguridad, bdDatos)
        Return "Data Source=" & servidor & ";Initial Catalog=" & bd & ";User ID=" & UsuBBDD & ";Password=" & PassBBDD
    End Function

    Public Sub AgregarParametro(ByVal nombre As String, ByVal valor As Object)
        ' Adds the "@" so callers pass bare names, and turns Nothing into DBNull.Value so SQL gets
        ' NULL. For example, AgregarParametro("idCfgCampo", 5) sends @idCfgCampo = 5.
        Parametros.Add(New SqlParameter("@" & nombre, If(valor, DBNull.Value)))
    End Sub

    ''' <summary>
    ''' Texto SQL, procedimiento o todas las filas de una tabla; lleva los parámetros pendientes y los vacía.
    ''' </summary>
    Public Function CargarDataTable(ByVal sql As String, ByVal tipo As tipoConsulta, ByVal acceso As tipoAcceso) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(CadenaConexion(acceso)), cmd As New SqlCommand(sql, cn)
            Try
                ' CInt lets the raw value 3 from the other enums match as well. Text that already
                ' starts with EXEC stays CommandType.Text, so "EXEC p @a" still runs.
                Select Case CInt(tipo)
                    Case tipoConsulta.Procedimiento, 3
                        If Not sql.TrimStart.StartsWith("EXEC", StringComparison.OrdinalIgnoreCase) Then cmd.CommandType = CommandType.StoredProcedure
                    Case tipoConsulta.FormCombo
                        ' Here sql is a table name, so "Clientes" becomes "SELECT * FROM
                        ' Clientes".
                        cmd.CommandText = "SELECT * FROM " & sql
                End Select
                cmd.Parameters.AddRange(Parametros.ToArray)
                Dim da As New SqlDataAdapter(cmd)
                ' Fill opens and closes the connection by itself, so this path has no Open call.
                da.Fill(dt)
            Finally
                ' Runs on success and on failure, so one call's parameters never carry over into
                ' the next call.
                cmd.Parameters.Clear()
                Parametros.Clear()
            End Try
        End Using
        Return dt
    End Function

    Public Function CargarDataSet(ByVal sql As String, ByVal tipo As tipoConsulta, ByVal acceso As tipoAcceso) As DataSet
        Dim ds As New DataSet
        ' The loaded table becomes the DataSet's only table, Tables(0).
        ds.Tables.Add(CargarDataTable(sql, tipo, acceso))
        Return ds
    End Function

    Public Function EjecutarProcedimientoAlmacenado(ByVal nombre As String, ByVal acceso As tipoAcceso) As DataTable
        ' Runs as Procedimiento, so a bare name runs as a stored procedure with the pending
        ' parameters, which are then cleared.
        Return CargarDataTable(nombre, tipoConsulta.Procedimiento, acceso)
    End Function

    Public Sub EjecutarSQL(ByVal sql As String, ByVal acceso As tipoAcceso)
        Using cn As New SqlConnection(CadenaConexion(acceso)), cmd As New SqlCommand(sql, cn)
            Try
                cmd.Parameters.AddRange(Parametros.ToArray)
                ' ExecuteNonQuery needs an open connection; Using closes it afterwards. The count
                ' of affected rows is not returned.
                cn.Open()
                cmd.ExecuteNonQuery()
            Finally
                cmd.Parameters.Clear()
                Parametros.Clear()
            End Try
        End Using
    End Sub

End Class
