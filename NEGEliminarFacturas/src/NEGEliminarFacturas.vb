' Borrado de líneas de facturas de venta (017 EA_EliminarFacturas_T_General): las líneas marcadas salen de FaVentaLin,
' sus citas quedan libres para volver a facturarse y la cabecera de cada factura se recalcula con las líneas que le
' quedan; una factura sin líneas se borra.
Imports DATConSQLServer

Public Class NEGEliminarFacturas

    Private dtLineas As DataTable
    Private Conexion As New ConexionSQLSERVER
    Private ngFinanciero As New NEGFichas.Financiero

    ''' <summary>
    ''' pdtLineas: las filas marcadas de PEA_EA_EliminarFacturas_T_General (idFaVenta, idFaVentaLin, idTipAplicacionIVA,
    ''' ValorReal y los porcentajes de la cabecera).
    ''' </summary>
    Public Sub New(ByVal pdtLineas As DataTable)
        dtLineas = pdtLineas
    End Sub

    Public Sub eliminarFacturas()
        Dim facturas As New List(Of DataRow)
        Try
            For Each fila As DataRow In dtLineas.Rows
                If fila("idFaVentaLin") Is DBNull.Value Then Continue For
                Conexion.AgregarParametro("idFaVentaLin", fila("idFaVentaLin"))
                Conexion.EjecutarSQL("UPDATE AgeConcepto SET idFaVenta=NULL, idFaVentaLin=NULL WHERE idFaVentaLin=@idFaVentaLin", ConexionSQLSERVER.tipoAcceso.D)
                Conexion.AgregarParametro("idFaVentaLin", fila("idFaVentaLin"))
                Conexion.EjecutarSQL("DELETE FROM FaVentaLin WHERE idFaVentaLin=@idFaVentaLin", ConexionSQLSERVER.tipoAcceso.D)
                If Not facturas.Any(Function(f) f("idFaVenta").Equals(fila("idFaVenta"))) Then facturas.Add(fila)
            Next

            For Each factura As DataRow In facturas
                recalcularFactura(factura)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eliminarFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Como 041 al crear la factura: IVA en la cabecera (idTipAplicacionIVA 0) sobre el subtotal de las líneas, o IVA
    ''' por línea (1) sumado de las líneas, con la cabecera sin IVA propio.
    ''' </summary>
    Private Sub recalcularFactura(ByVal factura As DataRow)
        Dim idFaVenta As Integer = CInt(factura("idFaVenta"))
        Dim dt As DataTable
        Dim subTotal As Double
        Dim ivaEuros As Double = 0

        Conexion.AgregarParametro("idFaVenta", idFaVenta)
        If CInt(Conexion.CargarDataTable("SELECT COUNT(*) FROM FaVentaLin WHERE idFaVenta=@idFaVenta", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)) = 0 Then
            Conexion.AgregarParametro("idFaVenta", idFaVenta)
            Conexion.EjecutarSQL("DELETE FROM FaVenta WHERE idFaVenta=@idFaVenta", ConexionSQLSERVER.tipoAcceso.D)
            Exit Sub
        End If

        subTotal = ngFinanciero.CalcularSubTotalFactura("FAVENTA", "FAVENTALIN", idFaVenta)
        If CInt(factura("idTipAplicacionIVA")) = 1 Then
            dt = ngFinanciero.CalcularCabeceraFinancieroFacCompra(ngFinanciero.CalcularIVAFacturaLinea("FAVENTA", "FAVENTALIN", idFaVenta), subTotal, _
                        CDbl(factura("DescPor")), 0, CDbl(factura("RecargEquivPor")), CDbl(factura("RecargFinanPor")), CDbl(factura("DescProPagoPor")), CDbl(factura("IRPFPorcen")))
        Else
            dt = ngFinanciero.CalcularCabeceraFinanciero(subTotal, CDbl(factura("DescPor")), CDbl(factura("ValorReal")), _
                        CDbl(factura("RecargEquivPor")), CDbl(factura("RecargFinanPor")), CDbl(factura("DescProPagoPor")), CDbl(factura("IRPFPorcen")))
            ivaEuros = CDbl(dt.Rows(0)("IVAEUROS"))
        End If

        With dt.Rows(0)
            Conexion.AgregarParametro("SubTotal", CDbl(.Item("SUBTOTAL")))
            Conexion.AgregarParametro("DescEur", CDbl(.Item("DESCEUROS")))
            Conexion.AgregarParametro("BaseImponible", CDbl(.Item("BASEIMPONIBLE")))
            Conexion.AgregarParametro("IvaEuros", ivaEuros)
            Conexion.AgregarParametro("RecargEquivEur", CDbl(.Item("REEUROS")))
            Conexion.AgregarParametro("RecargFinanEur", CDbl(.Item("RFEUROS")))
            Conexion.AgregarParametro("DescProPagoEur", CDbl(.Item("PROPAGOEUROS")))
            Conexion.AgregarParametro("IRPFEur", CDbl(.Item("IRPFEUROS")))
            Conexion.AgregarParametro("Total", CDbl(.Item("TOTALCAB")))
            Conexion.AgregarParametro("TotalSinRetencion", CDbl(.Item("TOTALSINRETENCION")))
        End With
        Conexion.AgregarParametro("idFaVenta", idFaVenta)
        Conexion.EjecutarSQL("UPDATE FaVenta SET SubTotal=@SubTotal, DescEur=@DescEur, BaseImponible=@BaseImponible, IvaEuros=@IvaEuros, " & _
                             "RecargEquivEur=@RecargEquivEur, RecargFinanEur=@RecargFinanEur, DescProPagoEur=@DescProPagoEur, IRPFEur=@IRPFEur, " & _
                             "Total=@Total, TotalSinRetencion=@TotalSinRetencion WHERE idFaVenta=@idFaVenta", ConexionSQLSERVER.tipoAcceso.D)
    End Sub

End Class
