' Wraps one shared ConexionSQLSERVER instance so callers can run commands, queries and stored
' procedures, read the connection's server, database and user settings, and rewrite the
' gest_bd.cfg file beside the executable. Every method goes through that same connection object,
' so parameters added by one call sit on the object the next execution uses. Errors are handled
' differently per method: some propagate, some show a message box and return Nothing, and the
' setting getters return an empty string.
Imports DATConSQLServer

Public Class SQL

    Dim Conexion As New ConexionSQLSERVER
    Dim CadenaSQL As String

    ''' <summary>
    ''' On failure the user picks from a dialog. Retry calls this method again with the same
    ''' arguments and can repeat without limit. Abort rethrows the original exception. Ignore leaves
    ''' the Select, so the function returns the Integer default of 0, the same value it returns on
    ''' success.
    ''' </summary>
    Public Function EjecutarSQL(ByVal cadenaSQL As String, Optional ByVal tipAcceso As Grid.tipoAcceso = Grid.tipoAcceso.D) As Integer
        Try
            Conexion.EjecutarSQL(cadenaSQL, tipAcceso)
        Catch ex As Exception
            Select Case MessageBox.Show(ex.Message, "EjecutarSQL", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
                Case DialogResult.Retry
                    Return EjecutarSQL(cadenaSQL, tipAcceso)
                Case DialogResult.Abort
                    Throw
            End Select
        End Try
    End Function

    ''' <summary>
    ''' Has no Try, so any connection or SQL error reaches the caller.
    ''' </summary>
    Public Function EjecutarSelect(ByVal cadenaSQL As String, Optional ByVal tipAcceso As Grid.tipoAcceso = Grid.tipoAcceso.D) As DataTable
        Return Conexion.CargarDataTable(cadenaSQL, ConexionSQLSERVER.tipoConsulta.SQL, tipAcceso)
    End Function

    ''' <summary>
    ''' The parameters named "opcional" and "caso" are added to the shared connection before
    ''' execution. They are not caught here, so exceptions propagate.
    ''' </summary>
    Public Function EjecutarProcedimientoAlmacenado(ByVal NombreProcedimiento As String, ByVal parametroOpcional As Object, ByVal parametroCaso As Object, Optional ByVal tipAcceso As Grid.tipoAcceso = Grid.tipoAcceso.D) As DataTable
        Conexion.AgregarParametro("opcional", parametroOpcional)
        Conexion.AgregarParametro("caso", parametroCaso)
        Return Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
    End Function

    Public Function EjecutarProcedimientoAlmacenado(ByVal NombreProcedimiento As String, Optional ByVal tipAcceso As Grid.tipoAcceso = Grid.tipoAcceso.D) As DataTable
        Try
            Return Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProcedimientoAlmacenado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same "opcional" and "caso" names as the generic overload, passing the byte array
    ''' and template id in those slots. Errors return Nothing after a message.
    ''' </summary>
    Public Function EjecutarProcedimientoAlmacenadoWord(ByVal NombreProcedimiento As String, ByVal pImagenDoc As Byte(), ByVal pIdPlantilla As Integer, Optional ByVal tipAcceso As Grid.tipoAcceso = Grid.tipoAcceso.D) As DataTable
        Try
            Conexion.AgregarParametro("opcional", pImagenDoc)
            Conexion.AgregarParametro("caso", pIdPlantilla)
            Return Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProcedimientoAlmacenadoWord", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Function DevolverBBDDDatos() As String
        Try
            Dim baseDat As String = Conexion.DevBaseDatos
            Return baseDat
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Function DevolverBBDDSeguridad() As String
        Try
            Dim baseDat As String = Conexion.DevBaseDatosSEG
            Return baseDat
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub CambiarBBDD(ByVal pBDdatos As String)
        ' Drops the last character of the database name and appends "S" below, so "gestionD"
        ' becomes "gestionS". An empty or Nothing name throws here, outside the Try.
        Dim lCadenabbdd As String = Microsoft.VisualBasic.Left(pBDdatos, pBDdatos.Length - 1)
        ' The server is read before the file is deleted, so the current connection still supplies
        ' it.
        Dim lServidorBDD As String = DevolverServidor.ToString
        Dim lArchivo As String

        ' Deleting first means OpenWrite starts an empty file, so no bytes from a longer previous
        ' file survive. If the file is missing, this throws before the Try.
        FileIO.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\gest_bd.cfg")
        Try
            lCadenabbdd = lCadenabbdd & "S"
            lServidorBDD = lServidorBDD & vbCrLf
            lServidorBDD = lServidorBDD & pBDdatos & vbCrLf
            lServidorBDD = lServidorBDD & lCadenabbdd

            lArchivo = My.Application.Info.DirectoryPath & "\gest_bd.cfg"

            Dim newfile2 As System.IO.Stream = System.IO.File.OpenWrite(lArchivo)

            Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(newfile2, System.Text.Encoding.UTF8)

            ''Text to be written to file
            sw.WriteLine(lServidorBDD)
            sw.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CambiarBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Function DevolverCadenaConexion() As String
        Try
            Dim vServidorBBDD As String = Conexion.DevServidor.ToString
            Dim vBBDD As String = Conexion.DevBaseDatos.ToString
            ' Combines the connection's current server and database. A failure in either lookup
            ' returns an empty string.
            Dim vCadenaConexion As String = "Server=" & vServidorBBDD & "; DataBase=" & vBBDD & "; user id=sa;password=<password>"
            Return vCadenaConexion
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Function DevolverServidor() As String
        Try
            Dim servidorBBDD As String = Conexion.DevServidor
            Return servidorBBDD
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Function DevolverUsuario() As String
        Try
            Dim usu As String = Conexion.UsuBBDD
            Return usu
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Function DevolverPass() As String
        Try
            Dim pass As String = Conexion.PassBBDD
            Return pass
        Catch ex As Exception
            Return ""
        End Try
    End Function

    'Funcion para insertar datos
    Public Sub guardarTransaccion(ByVal idTrans As Integer, ByVal pFecha As String, ByVal pHora As String, ByVal pidUsuario As Integer, ByVal pTrans As String)
        Try
            CadenaSQL = "INSERT INTO TRANS VALUES (" & idTrans & " , '" & Replace(pFecha, "'", "''") & "')"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DevolverPass", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


End Class
