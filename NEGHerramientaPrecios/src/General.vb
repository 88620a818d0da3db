' Herramienta de precios (039): copia los conceptos facturables elegidos de una entidad a otra y sube los precios
' pactados (RlEntCnt.Precio) de los conceptos elegidos de una entidad en una cantidad o en un porcentaje.
' Las filas que recibe son las marcadas de la rejilla de PEA_EA_HerramientaPrecios_T_General (idRlEntCnt,
' idCntFacturable, Concepto, Precio...).
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>
    ''' Copia cada concepto de las filas a la entidad de destino con su precio y sesiones; si la entidad ya
    ''' tiene ese concepto, le pone el precio de la fila. Devuelve False si algo falla.
    ''' </summary>
    Public Function CopiarConceptos(ByVal dtConceptos As DataTable, ByVal idEntidadDestino As Integer) As Boolean
        Dim dtOrigen, dtExiste As DataTable
        Try
            For Each fila As DataRow In dtConceptos.Rows
                Conexion.AgregarParametro("idRlEntCnt", fila("idRlEntCnt"))
                dtOrigen = Conexion.CargarDataTable("SELECT idCntFacturable, Concepto, Precio, NumSesiones FROM RlEntCnt WHERE idRlEntCnt=@idRlEntCnt", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
                If dtOrigen.Rows.Count = 0 Then Continue For
                Conexion.AgregarParametro("idEntFacturable", idEntidadDestino)
                Conexion.AgregarParametro("idCntFacturable", dtOrigen.Rows(0)("idCntFacturable"))
                dtExiste = Conexion.CargarDataTable("SELECT idRlEntCnt FROM RlEntCnt WHERE idEntFacturable=@idEntFacturable AND idCntFacturable=@idCntFacturable", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
                If dtExiste.Rows.Count > 0 Then
                    Conexion.AgregarParametro("Precio", dtOrigen.Rows(0)("Precio"))
                    Conexion.AgregarParametro("idRlEntCnt", dtExiste.Rows(0)("idRlEntCnt"))
                    Conexion.EjecutarSQL("UPDATE RlEntCnt SET Precio=@Precio WHERE idRlEntCnt=@idRlEntCnt", ConexionSQLSERVER.tipoAcceso.D)
                Else
                    Conexion.AgregarParametro("idRlEntCnt", Conexion.CargarDataTable("SELECT ISNULL(MAX(idRlEntCnt),0) + 1 FROM RlEntCnt", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0))
                    Conexion.AgregarParametro("idEntFacturable", idEntidadDestino)
                    Conexion.AgregarParametro("idCntFacturable", dtOrigen.Rows(0)("idCntFacturable"))
                    Conexion.AgregarParametro("Precio", dtOrigen.Rows(0)("Precio"))
                    Conexion.AgregarParametro("Concepto", dtOrigen.Rows(0)("Concepto"))
                    Conexion.AgregarParametro("NumSesiones", dtOrigen.Rows(0)("NumSesiones"))
                    Conexion.EjecutarSQL("INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES (@idRlEntCnt, @idEntFacturable, @idCntFacturable, @Concepto, @Precio, @NumSesiones)", ConexionSQLSERVER.tipoAcceso.D)
                End If
            Next
            Return True
        Catch ex As Exception
            Conexion.Parametros.Clear()
            MessageBox.Show(ex.Message, "CopiarConceptos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    ''' <summary>Suma la cantidad (en euros, puede ser negativa) al precio de cada concepto elegido de la entidad.</summary>
    Public Function SumarPreciosAbsolutos(ByVal dtConceptos As DataTable, ByVal idEntidad As Integer, ByVal cantidad As Single) As Boolean
        Return CambiarPrecios(dtConceptos, idEntidad, "Precio + @Valor", cantidad)
    End Function

    ''' <summary>Sube (o baja, si es negativo) el precio de cada concepto elegido de la entidad en el porcentaje dado.</summary>
    Public Function SumarPreciosPorciento(ByVal dtConceptos As DataTable, ByVal idEntidad As Integer, ByVal porcentaje As Single) As Boolean
        Return CambiarPrecios(dtConceptos, idEntidad, "Precio + Precio * @Valor / 100", porcentaje)
    End Function

    Private Function CambiarPrecios(ByVal dtConceptos As DataTable, ByVal idEntidad As Integer, ByVal expresion As String, ByVal valor As Single) As Boolean
        Try
            For Each fila As DataRow In dtConceptos.Rows
                Conexion.AgregarParametro("Valor", CDbl(CDec(valor)))
                Conexion.AgregarParametro("idRlEntCnt", fila("idRlEntCnt"))
                Conexion.AgregarParametro("idEntFacturable", idEntidad)
                Conexion.EjecutarSQL("UPDATE RlEntCnt SET Precio=ROUND(" & expresion & ", 2) WHERE idRlEntCnt=@idRlEntCnt AND idEntFacturable=@idEntFacturable", ConexionSQLSERVER.tipoAcceso.D)
            Next
            Return True
        Catch ex As Exception
            Conexion.Parametros.Clear()
            MessageBox.Show(ex.Message, "CambiarPrecios", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

End Class
