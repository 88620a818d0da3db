' Informes configurados en CFGINFORME para una entrada del menú: las opciones del menú Imprimir.
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>
    ''' Una opción por informe de la entrada: Text = NombreExterno, Name = NombreInterno (el fichero del
    ''' informe) y Tag = RutaInforme (su carpeta). Lo que hace el clic lo decide el formulario.
    ''' </summary>
    Public Sub CargarInformes(ByVal idCfgCampo As Integer, ByVal menu As ContextMenuStrip)
        Dim dtInformes As DataTable
        Dim opcion As ToolStripMenuItem
        Try
            Conexion.AgregarParametro("idCfgCampo", idCfgCampo)
            dtInformes = Conexion.CargarDataTable("SELECT NombreInterno, NombreExterno, RutaInforme FROM CFGINFORME WHERE idCfgCampo=@idCfgCampo ORDER BY idCfgInforme", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            For Each fila As DataRow In dtInformes.Rows
                opcion = New ToolStripMenuItem(fila("NombreExterno").ToString)
                opcion.Name = fila("NombreInterno").ToString
                opcion.Tag = fila("RutaInforme").ToString
                menu.Items.Add(opcion)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Los datos de un informe de la entrada: lo que da su procedimiento (SQLValido) con los ids de las filas
    ''' como texto, '5 ,8 ', como los recibe el de la tabla (045).
    ''' </summary>
    Public Function CargarDatos(ByVal idCfgCampo As Integer, ByVal NombreInterno As String, ByVal ids As String) As DataTable
        Conexion.AgregarParametro("idCfgCampo", idCfgCampo)
        Conexion.AgregarParametro("NombreInterno", NombreInterno)
        Dim procedimiento As String = Conexion.CargarDataTable("SELECT SQLValido FROM CFGINFORME WHERE idCfgCampo=@idCfgCampo AND NombreInterno=@NombreInterno", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0).ToString
        Conexion.AgregarParametro("ids", ids)
        Return Conexion.CargarDataTable("EXEC " & procedimiento & " @ids", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

End Class
