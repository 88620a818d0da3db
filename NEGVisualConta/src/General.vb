' Exportación de facturas de venta a Visual Conta (011): por cada factura elegida, su asiento (cargo al cliente por el
' total, abono a ventas 70000000 por la base y a IVA repercutido 47700000 por la cuota) en el fichero que importa
' Visual Conta para la empresa dada (RECURSOS\CONTABILIDAD\VISUALCONTA_<empresa>_<fecha>.txt, campos separados por
' ';', importes con coma decimal); las facturas quedan contabilizadas (FaVenta.Contabilizado).
Imports System.IO
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>
    ''' The same sales and output VAT accounts are used for every invoice; only the client account
    ''' comes from EntAnexo.
    ''' </summary>
    Private Const CuentaVentas As String = "70000000"
    Private Const CuentaIva As String = "47700000"

    ''' <summary>Escribe el fichero de asientos de las facturas (columna idFaVenta) y devuelve su ruta.</summary>
    Public Function ExportarAVisualConta(ByVal dtFacturas As DataTable, ByVal empresa As String) As String
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RECURSOS", "CONTABILIDAD")
        ' Characters not allowed in file names become '_': "A/B S.L." gives "A_B S.L."; the
        ' Empresa field in each line still uses the name as given.
        Dim nombre As String = String.Join("_", empresa.Trim.Split(Path.GetInvalidFileNameChars()))
        Dim fichero As String = Path.Combine(carpeta, "VISUALCONTA_" & nombre & "_" & Format(Now, "yyyyMMddHHmmss") & ".txt")
        Dim dt As DataTable
        ' Entry numbers restart at 1 on every export and only count invoices that were found, so
        ' skipped ids leave no gap.
        Dim asiento As Integer = 0
        Dim lineas As New List(Of String)
        Try
            Directory.CreateDirectory(carpeta)
            For Each fila As DataRow In dtFacturas.Rows
                Conexion.AgregarParametro("idFaVenta", fila("idFaVenta"))
                dt = Conexion.CargarDataTable("SELECT FaVenta.NumOficial, FaVenta.Fecha, ISNULL(EntAnexo.CuentaContable, '') AS CuentaContable, " &
                                              "ISNULL(EntFacturable.RazonSocial, ISNULL(FaVenta.Nombre, '')) AS Cliente, FaVenta.BaseImponible, FaVenta.IvaEuros, FaVenta.Total " &
                                              "FROM FaVenta LEFT OUTER JOIN EntFacturable ON FaVenta.idEntFacturable = EntFacturable.idEntFacturable " &
                                              "LEFT OUTER JOIN EntAnexo ON FaVenta.idEntFacturable = EntAnexo.idEntFacturable WHERE FaVenta.idFaVenta=@idFaVenta",
                                              ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
                If dt.Rows.Count = 0 Then Continue For
                asiento += 1
                With dt.Rows(0)
                    Dim concepto As String = "Factura " & .Item("NumOficial").ToString & " " & .Item("Cliente").ToString
                    Dim fecha As String = Format(.Item("Fecha"), "dd/MM/yyyy")
                    ' Each entry is three lines: the client is debited the total, sales are
                    ' credited the base and VAT the tax amount. Base 100, VAT 21 and total 121
                    ' give 121,00 on the debit side against 100,00 + 21,00 on the credit side.
                    lineas.Add(Apunte(empresa, asiento, fecha, .Item("CuentaContable").ToString, concepto, .Item("NumOficial").ToString, .Item("Total"), 0))
                    lineas.Add(Apunte(empresa, asiento, fecha, CuentaVentas, concepto, .Item("NumOficial").ToString, 0, .Item("BaseImponible")))
                    lineas.Add(Apunte(empresa, asiento, fecha, CuentaIva, concepto, .Item("NumOficial").ToString, 0, .Item("IvaEuros")))
                End With
                Conexion.AgregarParametro("idFaVenta", fila("idFaVenta"))
                Conexion.EjecutarSQL("UPDATE FaVenta SET Contabilizado=1 WHERE idFaVenta=@idFaVenta", ConexionSQLSERVER.tipoAcceso.D)
            Next
            ' Nothing is written until every invoice has been read, so an exception in the loop
            ' leaves no file; code page 1252 keeps accented names as single bytes.
            File.WriteAllLines(fichero, lineas, Text.Encoding.GetEncoding(1252))
            Return fichero
        Catch ex As Exception
            ' Drops any parameters still queued on the shared connection after a failure.
            Conexion.Parametros.Clear()
            MessageBox.Show(ex.Message, "ExportarAVisualConta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End Try
    End Function

    ' Empresa;Asiento;Fecha;Cuenta;Concepto;Documento;Debe;Haber
    Private Function Apunte(ByVal empresa As String, ByVal asiento As Integer, ByVal fecha As String, ByVal cuenta As String,
                            ByVal concepto As String, ByVal documento As String, ByVal debe As Object, ByVal haber As Object) As String
        ' A DBNull amount counts as 0, and amounts are formatted with two decimals using the
        ' current culture's separator.
        If IsDBNull(debe) Then debe = 0
        If IsDBNull(haber) Then haber = 0
        Return String.Join(";", New String() {empresa, asiento.ToString, fecha, cuenta, concepto, documento, Format(CDbl(debe), "0.00"), Format(CDbl(haber), "0.00")})
    End Function

End Class
