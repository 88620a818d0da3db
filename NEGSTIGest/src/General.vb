' Exportación de facturas de venta a STI Gest (011): las facturas elegidas de PEA_EA_ExportarContabilidad_T_General
' se escriben, una por línea, en el fichero de texto que importa STI Gest (RECURSOS\CONTABILIDAD\STIGEST_<fecha>.txt,
' campos separados por ';', importes con coma decimal) y quedan contabilizadas (FaVenta.Contabilizado).
Imports System.IO
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>Escribe el fichero de las facturas (columna idFaVenta) y devuelve su ruta.</summary>
    Public Function ExportarASTIGest(ByVal dtFacturas As DataTable) As String
        ' The folder is built from the application's base directory, not the working directory, so
        ' the file lands in the same place however the program was started.
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RECURSOS", "CONTABILIDAD")
        Dim fichero As String = Path.Combine(carpeta, "STIGEST_" & Format(Now, "yyyyMMddHHmmss") & ".txt")
        Dim dt As DataTable
        Dim lineas As New List(Of String)
        Try
            ' CreateDirectory does nothing when the folder already exists, so it can run on every
            ' export.
            Directory.CreateDirectory(carpeta)
            For Each fila As DataRow In dtFacturas.Rows
                dt = Factura(fila("idFaVenta"))
                ' An id with no FaVenta row writes no line and is not marked as posted.
                If dt.Rows.Count = 0 Then Continue For
                With dt.Rows(0)
                    ' Fields in order: NumOficial; Fecha as dd/MM/yyyy; CuentaContable;
                    ' Identificador; Cliente; then base, VAT rate, VAT amount and total, each
                    ' through Importe.
                    lineas.Add(String.Join(";", New String() {.Item("NumOficial").ToString, Format(.Item("Fecha"), "dd/MM/yyyy"), .Item("CuentaContable").ToString,
                                                             .Item("Identificador").ToString, .Item("Cliente").ToString, Importe(.Item("BaseImponible")),
                                                             Importe(.Item("PorIva")), Importe(.Item("IvaEuros")), Importe(.Item("Total"))}))
                End With
                Conexion.AgregarParametro("idFaVenta", fila("idFaVenta"))
                Conexion.EjecutarSQL("UPDATE FaVenta SET Contabilizado=1 WHERE idFaVenta=@idFaVenta", ConexionSQLSERVER.tipoAcceso.D)
            Next
            ' Lines are only written after every invoice has been read, so an exception earlier
            ' leaves no file; code page 1252 stores accented client names as single bytes.
            File.WriteAllLines(fichero, lineas, Text.Encoding.GetEncoding(1252))
            Return fichero
        Catch ex As Exception
            ' Drops any parameters still queued on the shared connection after a failure, so they
            ' are not sent with the next command.
            Conexion.Parametros.Clear()
            MessageBox.Show(ex.Message, "ExportarASTIGest", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The left joins keep an invoice with no billable entity, annex or VAT type; missing text
    ''' becomes '' and a missing company name falls back to FaVenta.Nombre.
    ''' </summary>
    Private Function Factura(ByVal idFaVenta As Object) As DataTable
        Conexion.AgregarParametro("idFaVenta", idFaVenta)
        Return Conexion.CargarDataTable("SELECT FaVenta.NumOficial, FaVenta.Fecha, ISNULL(EntAnexo.CuentaContable, '') AS CuentaContable, " &
                                        "ISNULL(EntAnexo.Identificador, '') AS Identificador, ISNULL(EntFacturable.RazonSocial, ISNULL(FaVenta.Nombre, '')) AS Cliente, " &
                                        "FaVenta.BaseImponible, ISNULL(TipIva.ValorReal, 0) AS PorIva, FaVenta.IvaEuros, FaVenta.Total " &
                                        "FROM FaVenta LEFT OUTER JOIN EntFacturable ON FaVenta.idEntFacturable = EntFacturable.idEntFacturable " &
                                        "LEFT OUTER JOIN EntAnexo ON FaVenta.idEntFacturable = EntAnexo.idEntFacturable " &
                                        "LEFT OUTER JOIN TipIva ON FaVenta.idTipIva = TipIva.idTipIva WHERE FaVenta.idFaVenta=@idFaVenta",
                                        ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    ''' <summary>
    ''' DBNull becomes 0; "0.00" uses the current culture's separator, so 1234.5 gives 1234,50 under
    ''' a Spanish culture.
    ''' </summary>
    Private Function Importe(ByVal valor As Object) As String
        If IsDBNull(valor) Then valor = 0
        Return Format(CDbl(valor), "0.00")
    End Function

End Class
