Imports Xunit

''' <summary>
''' El motor de documentos (026 DraviTia) y el deshacer de las cadenas (013, 035), llamados como los llama
''' una pantalla de acciones: las líneas elegidas (cabecera.*, línea.*, CantidadValida) y la entrada de destino.
''' Cada prueba hace sus propios documentos del cliente y el proveedor de ejemplo (p026).
''' </summary>
Public Class DocumentosTests

    ''' <summary>
    ''' Runs the SELECT and returns the rows the engine receives as the user's selection, with the
    ''' header and line columns side by side.
    ''' </summary>
    Private Shared Function Lineas(ByVal sql As String) As DataTable
        Return Datos.EjecutarSelect(sql)
    End Function

    ''' <summary>
    ''' Returns the first column of the first row. With no rows, Rows(0) throws, so every call
    ''' expects at least one result.
    ''' </summary>
    Private Shared Function Valor(ByVal sql As String) As Object
        Return Leer(sql).Rows(0)(0)
    End Function

    ' Un pedido de venta del cliente 1801 (contador PV, IVA general) con una línea por precio, 4 collarines cada una.
    Private Shared Sub PedidoVenta(ByVal id As Integer, ByVal idTipIva As Integer, ParamArray precios() As Double)
        ' Lines are deleted before their header, so a rerun with the same id starts from nothing
        ' and no line is left pointing at a missing header.
        Datos.EjecutarSQL("DELETE FROM PedVentaLinea WHERE idPedVenta = " & id)
        Datos.EjecutarSQL("DELETE FROM PedVenta WHERE idPedVenta = " & id)
        ' The header goes in with every total at zero; the destination totals checked later come
        ' from the lines.
        Datos.EjecutarSQL("INSERT INTO PedVenta (idPedVenta, NumOficial, Fecha, idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago, SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, " &
                          "RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idCfgContador, DescProPagoPor, DescProPagoEur, idCliBanco) " &
                          "VALUES (" & id & ", 'PV0" & id & "', '01/12/2026', 1801, 'Clínica Norte', 'Clínica Norte S.L.', 1801, 1, 0, 0, 0, 0, " & idTipIva & ", 0, 0, 0, 0, 0, 0, 1801, 0, 0, 1801)")
        For i = 0 To precios.Length - 1
            ' Str always writes a period as the decimal separator, so 12.5 stays a valid SQL
            ' number in any culture. SubTotal and Total are 4 × price, for example 50 for 12.5.
            Datos.EjecutarSQL("INSERT INTO PedVentaLinea (idPedVentaLinea, idPedVenta, Orden, idMaterial, idCntFacturable, DesLinea, Cantidad, PreUni, SubTotal, DescPor, DescEur, idTipIva, IVAEuros, Total, " &
                              "idAlmacen, CantServida, CantPteServir) VALUES (" & id * 10 + i & ", " & id & ", " & i + 1 & ", 1802, 0, 'Collarín', 4, " & Str(precios(i)) & ", " & Str(4 * precios(i)) &
                              ", 0, 0, " & idTipIva & ", 0, " & Str(4 * precios(i)) & ", 1, 0, 4)")
        Next
    End Sub

    ''' <summary>
    ''' Builds the selection by joining header and lines on "id" plus the origin name, e.g.
    ''' PedVenta.idPedVenta = PedVentaLinea.idPedVenta. The cantidad expression becomes the
    ''' CantidadValida column, the quantity to move, and may be a literal like "3" or a column name.
    ''' </summary>
    Private Shared Function Ventas(ByVal origen As String, ByVal lineaOrigen As String, ByVal destino As String, ByVal lineaDestino As String, ByVal where As String, ByVal cantidad As String, ByVal idCfgCampo As Integer) As DraviTia.Ventas
        Return New DraviTia.Ventas(origen, lineaOrigen, "", destino, lineaDestino, "", "TipAgrupacion",
            Lineas("SELECT " & origen & ".*, " & lineaOrigen & ".*, " & cantidad & " AS CantidadValida FROM " & origen & " INNER JOIN " & lineaOrigen & " ON " & origen & ".id" & origen & " = " & lineaOrigen & ".id" & origen & " WHERE " & where), idCfgCampo, False)
    End Function

    <Fact>
    Public Sub PedidoDeVentaAAlbaranParcialYElAlbaranAFactura()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18101, 4, 12.5)
        ' Stock is read first, so the check after serving is relative to whatever other tests
        ' left.
        Dim stock = CDbl(Valor("SELECT Stock FROM MatAlmacen WHERE idMaterial = 1802 AND idAlmacen = 1"))
        ' Serves 3 of the 4 units, leaving the order partly served.
        Ventas("PedVenta", "PedVentaLinea", "AlVenta", "AlVentaLin", "PedVenta.idPedVenta = 18101", "3", 2601).EjecutarProceso()

        Dim albaran = Leer("SELECT AlVenta.idAlVenta, AlVenta.NumOficial, AlVenta.idCliBanco, AlVentaLin.Cantidad, AlVentaLin.Total FROM AlVenta INNER JOIN AlVentaLin ON AlVenta.idAlVenta = AlVentaLin.idAlVenta WHERE AlVentaLin.idPedVentaLinea = 181010").Rows(0)
        Assert.StartsWith("AV", CStr(albaran("NumOficial")))
        Assert.Equal(3.0, CDbl(albaran("Cantidad")))
        ' 3 units × 12.5 € = 37.5 €.
        Assert.Equal(37.5, CDbl(albaran("Total")))
        Assert.Equal(1801, CInt(albaran("idCliBanco")))
        Dim linea = Leer("SELECT CantServida, CantPteServir, idTipEstadoPedVentaLinea FROM PedVentaLinea WHERE idPedVentaLinea = 181010").Rows(0)
        ' Served 3, pending 1, and line state 1 for a partly served line.
        Assert.Equal({3.0, 1.0, 1.0}, {CDbl(linea(0)), CDbl(linea(1)), CDbl(linea(2))})
        Assert.Equal(1, CInt(Valor("SELECT idTipEstadoPedVenta FROM PedVenta WHERE idPedVenta = 18101")))
        Assert.Equal(stock - 3, CDbl(Valor("SELECT Stock FROM MatAlmacen WHERE idMaterial = 1802 AND idAlmacen = 1")))

        Dim idAlbaran = CInt(albaran("idAlVenta"))
        ' The albarán is invoiced with its own quantity as CantidadValida.
        Ventas("AlVenta", "AlVentaLin", "FaVenta", "FaVentaLin", "AlVenta.idAlVenta = " & idAlbaran, "AlVentaLin.Cantidad", 2602).EjecutarProceso()
        Dim factura = Leer("SELECT FaVenta.NumOficial, FaVenta.Total, FaVenta.TotalSinRetencion, FaVenta.IDCliDomicilio, FaVenta.idTipDiaPago FROM FaVenta INNER JOIN FaVentaLin ON FaVenta.idFaVenta = FaVentaLin.idFaVenta " &
                           "INNER JOIN AlVentaLin ON FaVentaLin.idAlVentaLin = AlVentaLin.idAlVentaLin WHERE AlVentaLin.idAlVenta = " & idAlbaran).Rows(0)
        Assert.StartsWith("FD", CStr(factura("NumOficial")))
        ' 37.5 € plus 21 % IVA is 45.375 €; Assert.Equal rounds both values to 2 decimals.
        Assert.Equal(45.38, CDbl(factura("Total")), 2)
        Assert.Equal(CDbl(factura("Total")), CDbl(factura("TotalSinRetencion")))
        Assert.Equal(1801, CInt(factura("IDCliDomicilio")))
        Assert.Equal(3, CInt(factura("idTipDiaPago")))
        ' Invoicing the albarán moves its state to 2.
        Assert.Equal(2, CInt(Valor("SELECT idTipEstadoAlVenta FROM AlVenta WHERE idAlVenta = " & idAlbaran)))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub DosPedidosPorDocumentoDanDosAlbaranesConElIvaDeCadaUno()
        Responder()
        ' Each order has one 10 € line of 4 units, 40 € of base, but the two orders use different
        ' IVA types.
        PedidoVenta(18111, 4, 10)
        PedidoVenta(18112, 3, 10)
        ' Passing CantPteServir serves every pending unit.
        Ventas("PedVenta", "PedVentaLinea", "AlVenta", "AlVentaLin", "PedVenta.idPedVenta IN (18111, 18112)", "PedVentaLinea.CantPteServir", 2601).EjecutarProceso()
        Dim albaranes = Leer("SELECT DISTINCT AlVenta.idAlVenta, AlVenta.idTipIva, AlVenta.Total, PedVentaLinea.idPedVenta FROM AlVenta INNER JOIN AlVentaLin ON AlVenta.idAlVenta = AlVentaLin.idAlVenta " &
                             "INNER JOIN PedVentaLinea ON AlVentaLin.idPedVentaLinea = PedVentaLinea.idPedVentaLinea WHERE PedVentaLinea.idPedVenta IN (18111, 18112) ORDER BY PedVentaLinea.idPedVenta")
        ' Two albaranes mean the IVA of one order never reaches the other. ORDER BY idPedVenta
        ' puts 18111, at 21 %, first.
        Assert.Equal(2, albaranes.Rows.Count)
        ' 40 € de base: al 21 % el primero, al 10 % el segundo (cada albarán con el IVA de su pedido)
        Assert.Equal(48.4, CDbl(albaranes.Rows(0)("Total")), 2)
        ' 40 € at 10 % is 44 €.
        Assert.Equal(44.0, CDbl(albaranes.Rows(1)("Total")), 2)
    End Sub

    <Fact>
    Public Sub CadaPedidoServidoQuedaServidoPorDocumentoYPorCliente()
        Responder()
        Mensajes.Clear()
        ' los 16 collarines que se sirven aquí, para no dejar sin stock a las otras pruebas
        Datos.EjecutarSQL("UPDATE MatAlmacen SET Stock = Stock + 16 WHERE idMaterial = 1802 AND idAlmacen = 1")
        ' por documento (la agrupación 0 del cliente): dos albaranes, y los dos pedidos servidos del todo
        PedidoVenta(18171, 4, 10)
        PedidoVenta(18172, 4, 10)
        Ventas("PedVenta", "PedVentaLinea", "AlVenta", "AlVentaLin", "PedVenta.idPedVenta IN (18171, 18172)", "PedVentaLinea.CantPteServir", 2601).EjecutarProceso()
        ' COALESCE turns a null state into 0, so an order left unmarked fails on the value rather
        ' than on the conversion. 2 means fully served.
        Assert.Equal({2, 2}, Leer("SELECT COALESCE(idTipEstadoPedVenta, 0) FROM PedVenta WHERE idPedVenta IN (18171, 18172) ORDER BY idPedVenta").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        ' por cliente (agrupación 1): un albarán con las dos líneas, y los dos pedidos servidos del todo
        PedidoVenta(18173, 4, 10)
        PedidoVenta(18174, 4, 10)
        ' The extra argument 1 before False asks for grouping by customer, which the Ventas helper
        ' never passes.
        Call New DraviTia.Ventas("PedVenta", "PedVentaLinea", "", "AlVenta", "AlVentaLin", "", "TipAgrupacion",
            Lineas("SELECT PedVenta.*, PedVentaLinea.*, PedVentaLinea.CantPteServir AS CantidadValida FROM PedVenta INNER JOIN PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta WHERE PedVenta.idPedVenta IN (18173, 18174)"),
            2601, 1, False).EjecutarProceso()
        ' Both orders end up in a single albarán.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(DISTINCT AlVentaLin.idAlVenta) FROM AlVentaLin INNER JOIN PedVentaLinea ON AlVentaLin.idPedVentaLinea = PedVentaLinea.idPedVentaLinea WHERE PedVentaLinea.idPedVenta IN (18173, 18174)")))
        Assert.Equal({2, 2}, Leer("SELECT COALESCE(idTipEstadoPedVenta, 0) FROM PedVenta WHERE idPedVenta IN (18173, 18174) ORDER BY idPedVenta").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub PedidoDeCompraDesdeElDeVentaYSuAlbaranDeCompra()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18121, 4, 12.5)
        ' After the selection come the supplier 1801, its names, contador 1804 and the order date.
        ' No CantidadValida column is added, so the quantity comes from the sale line.
        Call New DraviTia.PedidoVentaCompra("PedVenta", "PedVentaLinea", "", "PedCompra", "PedCompraLinea", "", "TipAgrupacion",
            Lineas("SELECT PedVenta.*, PedVentaLinea.* FROM PedVenta INNER JOIN PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta WHERE PedVenta.idPedVenta = 18121"),
            0, 1801, "Suministros Sur", "Suministros Sur S.A.", 1804, New Date(2026, 12, 14)).EjecutarProceso()
        Assert.Empty(Mensajes)
        Dim pedido = Leer("SELECT PedCompra.idPedCompra, PedCompra.NumOficial, PedCompra.idProveedor, PedCompra.RecargEquivPor, PedCompraLinea.PreUni, PedCompraLinea.CantPteServir FROM PedCompra " &
                          "INNER JOIN PedCompraLinea ON PedCompra.idPedCompra = PedCompraLinea.idPedCompra WHERE PedCompraLinea.idPedVentaLinea = 181210").Rows(0)
        Assert.StartsWith("PC", CStr(pedido("NumOficial")))
        Assert.Equal(1801, CInt(pedido("idProveedor")))
        ' The supplier's 5.2 % equivalence surcharge is copied to the purchase order.
        Assert.Equal(5.2, CDbl(pedido("RecargEquivPor")), 2)
        ' The unit price is the supplier's 8 €, not the 12.5 € sale price.
        Assert.Equal(8.0, CDbl(pedido("PreUni")))
        ' All 4 sold units are pending to receive.
        Assert.Equal(4.0, CDbl(pedido("CantPteServir")))

        Dim idPedido = CInt(pedido("idPedCompra"))
        ' The purchase lines get warehouse 1, the warehouse whose stock this file reads, before
        ' they are received.
        Datos.EjecutarSQL("UPDATE PedCompraLinea SET idAlmacen = 1 WHERE idPedCompra = " & idPedido)
        ' Receives every pending unit, so the order ends in state 2.
        Call New DraviTia.Compras("PedCompra", "PedCompraLinea", "", "AlCompraCab", "AlCompraLin", "", "TipAgrupacion",
            Lineas("SELECT PedCompra.*, PedCompraLinea.*, PedCompraLinea.CantPteServir AS CantidadValida FROM PedCompra INNER JOIN PedCompraLinea ON PedCompra.idPedCompra = PedCompraLinea.idPedCompra WHERE PedCompra.idPedCompra = " & idPedido),
            2603, Today, False).EjecutarProceso()
        Assert.Equal(4.0, CDbl(Valor("SELECT AlCompraLin.Cantidad FROM AlCompraLin INNER JOIN PedCompraLinea ON AlCompraLin.idPedCompraLinea = PedCompraLinea.idPedCompraLinea WHERE PedCompraLinea.idPedCompra = " & idPedido)))
        Assert.Equal(2, CInt(Valor("SELECT idTipEstadoPedCompra FROM PedCompra WHERE idPedCompra = " & idPedido)))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub PedidoDeCompraDeUnProveedorSinCondicionDePagoLlevaSusTotales()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18122, 4, 12.5)
        ' The supplier's payment condition is removed for this test only. The Finally puts 1801
        ' back even if EjecutarProceso throws, because later tests use it.
        Datos.EjecutarSQL("UPDATE ProAnexo SET idCnPago = NULL WHERE idProveedor = 1801")
        Try
            Call New DraviTia.PedidoVentaCompra("PedVenta", "PedVentaLinea", "", "PedCompra", "PedCompraLinea", "", "TipAgrupacion",
                Lineas("SELECT PedVenta.*, PedVentaLinea.* FROM PedVenta INNER JOIN PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta WHERE PedVenta.idPedVenta = 18122"),
                0, 1801, "Suministros Sur", "Suministros Sur S.A.", 1804, New Date(2026, 12, 14)).EjecutarProceso()
        Finally
            Datos.EjecutarSQL("UPDATE ProAnexo SET idCnPago = 1801 WHERE idProveedor = 1801")
        End Try
        Assert.Empty(Mensajes)
        ' 4 a 8 € = 32 €, con el 21 % de IVA y el 5,2 % de recargo de equivalencia
        Assert.Equal(40.38, CDbl(Valor("SELECT PedCompra.Total FROM PedCompra INNER JOIN PedCompraLinea ON PedCompra.idPedCompra = PedCompraLinea.idPedCompra WHERE PedCompraLinea.idPedVentaLinea = 181220")), 2)
        ' SeguimientoPrecio records that the unit price came from the supplier's material price.
        Assert.Equal("PRECIO MATERIAL PROVEEDOR", Valor("SELECT SeguimientoPrecio FROM PedCompraLinea WHERE idPedVentaLinea = 181220"))
    End Sub

    <Fact>
    Public Sub PrestamoAAlbaranYDevolucion()
        Responder()
        Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM PrsLinea WHERE idPrestamo = 18131")
        Datos.EjecutarSQL("DELETE FROM Prestamo WHERE idPrestamo = 18131")
        ' A loan of 5 crutches at 30 €: 150 € base, 31.5 € IVA, 181.5 € total, with all 5 pending.
        Datos.EjecutarSQL("INSERT INTO Prestamo (idPrestamo, NumOficial, Fecha, idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago, SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, " &
                          "RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idCfgContador, DescProPagoPor, DescProPagoEur) VALUES (18131, 'PR018131', '02/12/2026', 1801, 'Clínica Norte', " &
                          "'Clínica Norte S.L.', 1801, 1, 150, 0, 0, 150, 4, 31.5, 0, 0, 0, 0, 181.5, 1805, 0, 0)")
        Datos.EjecutarSQL("INSERT INTO PrsLinea (idPrsLinea, idPrestamo, Orden, idMaterial, DesLinea, Cantidad, PreUni, SubTotal, DescPor, DescEur, idTipIva, IVAEuros, Total, idAlmacen, CantServida, CantPteServir) " &
                          "VALUES (18131, 18131, 1, 1801, 'Muletas', 5, 30, 150, 0, 0, 4, 31.5, 150, 1, 0, 5)")
        Dim stock = CDbl(Valor("SELECT Stock FROM MatAlmacen WHERE idMaterial = 1801 AND idAlmacen = 1"))
        ' A CantidadValida of 2 moves two of the five to an albarán, taking 2 units out of stock.
        Call New DraviTia.PrestamoAlbaran("Prestamo", "PrsLinea", "", "AlVenta", "AlVentaLin", "", "TipAgrupacion",
            Lineas("SELECT Prestamo.*, PrsLinea.*, 2 AS CantidadValida FROM Prestamo INNER JOIN PrsLinea ON Prestamo.idPrestamo = PrsLinea.idPrestamo WHERE Prestamo.idPrestamo = 18131"), 2601, False).EjecutarProceso()
        ' PrsSeguimiento links the loan line to the albarán line it produced, marked with Destino
        ' 'ALBARAN'.
        Dim idLineaAlbaran = CInt(Valor("SELECT idAlVentaLin FROM PrsSeguimiento WHERE idPrsLineaOri = 18131 AND Destino = 'ALBARAN'"))
        Assert.Equal(2.0, CDbl(Valor("SELECT Cantidad FROM AlVentaLin WHERE idAlVentaLin = " & idLineaAlbaran)))
        Assert.Equal(stock - 2, CDbl(Valor("SELECT Stock FROM MatAlmacen WHERE idMaterial = 1801 AND idAlmacen = 1")))

        ' Returning 1.5 of the 3 units still on loan leaves 1.5 pending and puts 1.5 back in
        ' stock, so the net stock change is -2 + 1.5 = -0.5.
        Call New DraviTia.PrestamoDevolucion("PrsLinea", Lineas("SELECT PrsLinea.*, 1.5 AS CantidadValida FROM PrsLinea WHERE idPrsLinea = 18131")).EjecutarProceso()
        Assert.Equal(1.5, CDbl(Valor("SELECT CantPteServir FROM PrsLinea WHERE idPrsLinea = 18131")))
        Assert.Equal(1.5, CDbl(Valor("SELECT Cantidad FROM PrsSeguimiento WHERE idPrsLineaOri = 18131 AND Destino = 'DEVUELTO'")))
        Assert.Equal(stock - 0.5, CDbl(Valor("SELECT Stock FROM MatAlmacen WHERE idMaterial = 1801 AND idAlmacen = 1")))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub CobrosDeUnaFacturaYPagosDeUnaFacturaDeCompra()
        Responder()
        Mensajes.Clear()
        ' Instalments are removed before their invoice, so a rerun starts clean.
        Datos.EjecutarSQL("DELETE FROM GstCobro WHERE idFaVenta = 18141")
        Datos.EjecutarSQL("DELETE FROM FaVenta WHERE idFaVenta = 18141")
        ' An invoice of 121 € with payment condition 1801 and idTipDiaPago 3.
        Datos.EjecutarSQL("INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago, Total, idTipDiaPago) " &
                          "VALUES (18141, 'FV18141', '31/01/2027', 1801, 'Clínica Norte', 'Clínica Norte S.L.', 1801, 1, 121, 3)")
        Dim cobros As New DraviTia.Cobros("FaVenta", "GstCobro", Lineas("SELECT idFaVenta FROM FaVenta WHERE idFaVenta = 18141"), 0)
        cobros.EjecutarProceso()
        ' 30 y 60 días desde el 31/01 (02/03 y 01/04), llevados al día de pago 10
        Dim filas = Leer("SELECT FechaVencimiento, Importe, idCliBanco, idCfgBanco, BancoCliente FROM GstCobro WHERE idFaVenta = 18141 ORDER BY FechaVencimiento")
        ' Two instalments, each moved forward to day 10 of the month after its due day.
        Assert.Equal({New Date(2027, 3, 10), New Date(2027, 4, 10)}, filas.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray)
        ' 121 € split evenly gives 60.5 € each.
        Assert.All(filas.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(60.5, CDbl(r("Importe"))))
        Assert.Equal({1801, 1801}, {CInt(filas.Rows(0)("idCliBanco")), CInt(filas.Rows(0)("idCfgBanco"))})
        ' cadenaidCabecerasInsertadas lists the ids of the headers processed, here only the one
        ' invoice.
        Assert.Equal("18141", cobros.cadenaidCabecerasInsertadas)

        Datos.EjecutarSQL("DELETE FROM GstPago WHERE idFaCompra = 18141")
        Datos.EjecutarSQL("DELETE FROM FaCompra WHERE idFaCompra = 18141")
        Datos.EjecutarSQL("INSERT INTO FaCompra (idFaCompra, NumOficial, Fecha, idProveedor, Nombre, RazonSocial, idCnPago, idTipFormaPago, Total, idTipDiaPago) " &
                          "VALUES (18141, 'FC18141', '20/12/2026', 1801, 'Suministros Sur', 'Suministros Sur S.A.', 1801, 1, 100, 5)")
        ' The same flow for a 100 € purchase invoice with idTipDiaPago 5.
        Call New DraviTia.Pagos("FaCompra", "GstPago", Lineas("SELECT idFaCompra FROM FaCompra WHERE idFaCompra = 18141"), 0).EjecutarProceso()
        Dim pagos = Leer("SELECT FechaVencimiento, Importe, BancoProveedor FROM GstPago WHERE idFaCompra = 18141 ORDER BY FechaVencimiento")
        ' 30 and 60 days after the invoice date both land before day 25 of their months and move
        ' forward to day 25.
        Assert.Equal({New Date(2027, 1, 25), New Date(2027, 2, 25)}, pagos.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray)
        ' 100 € in two payments gives 50 € each.
        Assert.Equal(50.0, CDbl(pagos.Rows(0)("Importe")))
        ' The supplier's bank name is copied into each payment.
        Assert.Equal("Banco del Ejemplo", pagos.Rows(0)("BancoProveedor"))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub BorrarFacturaYAlbaranDeCompraDevuelvenSusOrigenes()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18151, 4, 12.5)
        ' Serves the whole order; the next steps invoice the resulting albarán.
        Ventas("PedVenta", "PedVentaLinea", "AlVenta", "AlVentaLin", "PedVenta.idPedVenta = 18151", "PedVentaLinea.CantPteServir", 2601).EjecutarProceso()
        Dim idAlbaran = CInt(Valor("SELECT idAlVenta FROM AlVentaLin WHERE idPedVentaLinea = 181510"))
        Ventas("AlVenta", "AlVentaLin", "FaVenta", "FaVentaLin", "AlVenta.idAlVenta = " & idAlbaran, "AlVentaLin.Cantidad", 2602).EjecutarProceso()
        Dim idFactura = CInt(Valor("SELECT FaVentaLin.idFaVenta FROM FaVentaLin INNER JOIN AlVentaLin ON FaVentaLin.idAlVentaLin = AlVentaLin.idAlVentaLin WHERE AlVentaLin.idAlVenta = " & idAlbaran))
        ' Deleting the invoice through borrado sends its albarán back to NO FACTURADO.
        Call New NEGCircuitoVentasEstados.General().borrado(idFactura, "FAVENTA")
        Assert.Equal("NO FACTURADO", Valor("SELECT DesTipEstadoAlVenta FROM AlVenta INNER JOIN TipEstadoAlVenta ON AlVenta.idTipEstadoAlVenta = TipEstadoAlVenta.idTipEstadoAlVenta WHERE idAlVenta = " & idAlbaran))
        ' el albarán vuelve al pedido: 4 pendientes, ninguno servido
        Datos.EjecutarSQL("DELETE FROM FaVentaLin WHERE idFaVenta = " & idFactura)
        ' Deleting the albarán gives the 4 units back to its order line.
        Call New NEGCircuitoVentasEstados.General().borrado(idAlbaran, "ALVENTA")
        Dim linea = Leer("SELECT CantPteServir, CantServida FROM PedVentaLinea WHERE idPedVentaLinea = 181510").Rows(0)
        Assert.Equal({4.0, 0.0}, {CDbl(linea(0)), CDbl(linea(1))})

        ' The purchase chain is built by hand: an order with 2.5 units, all served and in state 2,
        ' and a received albarán line pointing at it.
        Datos.EjecutarSQL("INSERT INTO PedCompra (idPedCompra, NumOficial, FechaPedido, idProveedor, idTipEstadoPedCompra, idCfgContador) VALUES (18151, 'PC018151', '01/12/2026', 1801, 2, NULL)")
        Datos.EjecutarSQL("INSERT INTO PedCompraLinea (idPedCompraLinea, idPedCompra, DesLinea, Cantidad, CantServida, CantPteServir, idTipEstadoPedCompraLinea) VALUES (18151, 18151, 'Gasas', 2.5, 2.5, 0, 2)")
        Datos.EjecutarSQL("INSERT INTO AlCompraCab (idAlCompraCab, NumOficial, idProveedor) VALUES (18151, 'AC18151', 1801)")
        Datos.EjecutarSQL("INSERT INTO AlCompraLin (idAlCompraLin, idAlCompraCab, DesLinea, Cantidad, idPedCompraLinea) VALUES (18151, 18151, 'Gasas', 2.5, 18151)")
        ' Deleting the purchase albarán returns the 2.5 units to pending and the order to NO
        ' SERVIDO.
        Call New NEGCircuitoComprasEstados.General().borrado(18151, "ALCOMPRACAB")
        Assert.Equal("NO SERVIDO", Valor("SELECT DesTipEstadoPedCompra FROM PedCompra INNER JOIN TipEstadoPedCompra ON PedCompra.idTipEstadoPedCompra = TipEstadoPedCompra.idTipEstadoPedCompra WHERE idPedCompra = 18151"))
        linea = Leer("SELECT CantPteServir, CantServida FROM PedCompraLinea WHERE idPedCompraLinea = 18151").Rows(0)
        Assert.Equal({2.5, 0.0}, {CDbl(linea(0)), CDbl(linea(1))})
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub BorrarUnAlbaranDePrestamoNoCortaElRecorrido()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18161, 4, 12.5)
        ' The albarán's first line comes from a loan line, and its second from an order line that
        ' is fully served.
        Datos.EjecutarSQL("INSERT INTO AlVenta (idAlVenta, NumOficial, idCliente, idTipEstadoAlVenta) VALUES (18161, 'AV18161', 1801, 0)")
        Datos.EjecutarSQL("INSERT INTO AlVentaLin (idAlVentaLin, idAlVenta, DesLinea, Cantidad, idPrsLinea) VALUES (18161, 18161, 'Muletas', 1, 1801)")
        Datos.EjecutarSQL("INSERT INTO AlVentaLin (idAlVentaLin, idAlVenta, DesLinea, Cantidad, idPedVentaLinea) VALUES (18162, 18161, 'Collarín', 4, 181610)")
        Datos.EjecutarSQL("UPDATE PedVentaLinea SET CantServida = 4, CantPteServir = 0, idTipEstadoPedVentaLinea = 2 WHERE idPedVentaLinea = 181610")
        Datos.EjecutarSQL("UPDATE PedVenta SET idTipEstadoPedVenta = 2 WHERE idPedVenta = 18161")
        ' The loan line must not stop borrado before it reaches the order line, which goes back to
        ' NO PEDIDO with 4 pending.
        Call New NEGCircuitoVentasEstados.General().borrado(18161, "ALVENTA")
        Assert.Equal("NO PEDIDO", Valor("SELECT DesTipEstadoPedVenta FROM PedVenta INNER JOIN TipEstadoPedVenta ON PedVenta.idTipEstadoPedVenta = TipEstadoPedVenta.idTipEstadoPedVenta WHERE idPedVenta = 18161"))
        Assert.Equal(4.0, CDbl(Valor("SELECT CantPteServir FROM PedVentaLinea WHERE idPedVentaLinea = 181610")))
        Assert.Empty(Mensajes)
    End Sub

    ' Un pedido de compra del proveedor de ejemplo con una línea de 2 collarines a 10 €, con el IVA y el contador dados.
    Private Shared Sub PedidoCompra(ByVal id As Integer, ByVal idTipIva As Integer, ByVal idCfgContador As String)
        ' Lines first, then the header, so a rerun with the same id starts clean.
        Datos.EjecutarSQL("DELETE FROM PedCompraLinea WHERE idPedCompra = " & id)
        Datos.EjecutarSQL("DELETE FROM PedCompra WHERE idPedCompra = " & id)
        ' idCfgContador arrives as text, so the literal NULL can be inserted as well as a number.
        Datos.EjecutarSQL("INSERT INTO PedCompra (idPedCompra, NumOficial, FechaPedido, idProveedor, Nombre, RazonSocial, idCnPago, idTipFormaPago, SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, " &
                          "RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idCfgContador, DescProPagoPor, DescProPagoEur) " &
                          "VALUES (" & id & ", 'PC0" & id & "', '01/12/2026', 1801, 'Suministros Sur', 'Suministros Sur S.A.', 1801, 1, 20, 0, 0, 20, " & idTipIva & ", 0, 0, 0, 0, 0, 20, " & idCfgContador & ", 0, 0)")
        ' One line whose id equals the order's: 2 units at 10 €, 20 € base, all pending.
        Datos.EjecutarSQL("INSERT INTO PedCompraLinea (idPedCompraLinea, idPedCompra, Orden, idMaterial, idCntFacturable, DesLinea, Cantidad, PreUni, SubTotal, DescPor, DescEur, idTipIva, IVAEuros, Total, " &
                          "idAlmacen, CantServida, CantPteServir) VALUES (" & id & ", " & id & ", 1, 1802, 0, 'Collarín', 2, 10, 20, 0, 0, " & idTipIva & ", 0, 20, 1, 0, 2)")
    End Sub

    <Fact>
    Public Sub UnPedidoDeCompraSinContadorNoTocaElAlbaranDelPedidoAnterior()
        Responder()
        Mensajes.Clear()
        ' dos pedidos por documento: el primero con el contador de pedidos de compra (hay contador de albaranes de compra
        ' de su tipo), el segundo, al 10 %, sin contador, así que no se le puede numerar albarán
        PedidoCompra(18181, 4, "1804")
        ' The second order is at 10 % IVA and has no contador.
        PedidoCompra(18182, 3, "NULL")
        ' Both orders are received in one run by document.
        Call New DraviTia.Compras("PedCompra", "PedCompraLinea", "", "AlCompraCab", "AlCompraLin", "", "TipAgrupacion",
            Lineas("SELECT PedCompra.*, PedCompraLinea.*, PedCompraLinea.CantPteServir AS CantidadValida FROM PedCompra INNER JOIN PedCompraLinea ON PedCompra.idPedCompra = PedCompraLinea.idPedCompra WHERE PedCompra.idPedCompra IN (18181, 18182)"),
            2603, Today, False).EjecutarProceso()
        ' The order without a contador is reported in a message instead of stopping the run.
        Assert.Contains(Mensajes, Function(m) m.Contains("no tiene ningún contador"))
        ' el albarán del primero sigue con su 21 %: 20 € + 4,20 €
        Assert.Equal(24.2, CDbl(Valor("SELECT AlCompraCab.Total FROM AlCompraCab INNER JOIN AlCompraLin ON AlCompraCab.idAlCompraCab = AlCompraLin.idAlCompraCab WHERE AlCompraLin.idPedCompraLinea = 18181")), 2)
        ' el segundo no tiene albarán y sigue sin servir
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM AlCompraLin WHERE idPedCompraLinea = 18182")))
        ' Its state stays NO SERVIDO.
        Assert.Equal("NO SERVIDO", Valor("SELECT DesTipEstadoPedCompra FROM PedCompra INNER JOIN TipEstadoPedCompra ON PedCompra.idTipEstadoPedCompra = TipEstadoPedCompra.idTipEstadoPedCompra WHERE idPedCompra = 18182"))
    End Sub

    <Fact>
    Public Sub UnPedidoDeCompraSinContadorNoTocaElPedidoDeCompraAnterior()
        Responder()
        Mensajes.Clear()
        PedidoVenta(18191, 4, 12.5)
        ' The same selection feeds both runs below.
        Dim seleccion = Lineas("SELECT PedVenta.*, PedVentaLinea.* FROM PedVenta INNER JOIN PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta WHERE PedVenta.idPedVenta = 18191")
        Call New DraviTia.PedidoVentaCompra("PedVenta", "PedVentaLinea", "", "PedCompra", "PedCompraLinea", "", "TipAgrupacion", seleccion,
            0, 1801, "Suministros Sur", "Suministros Sur S.A.", 1804, New Date(2026, 12, 14)).EjecutarProceso()
        ' el pedido de compra ya se ha servido
        Datos.EjecutarSQL("UPDATE PedCompraLinea SET CantServida = 4, CantPteServir = 0, idTipEstadoPedCompraLinea = 2 WHERE idPedVentaLinea = 181910")
        ' The first run raised no message.
        Assert.Empty(Mensajes)
        ' otro pedido de compra de la misma línea, sin contador: no se hace, y el anterior queda como estaba
        Call New DraviTia.PedidoVentaCompra("PedVenta", "PedVentaLinea", "", "PedCompra", "PedCompraLinea", "", "TipAgrupacion", seleccion,
            0, 1801, "Suministros Sur", "Suministros Sur S.A.", -1, New Date(2026, 12, 15)).EjecutarProceso()
        ' The sale line still has only one purchase line, so the run with contador -1 added none.
        Dim linea = Leer("SELECT CantServida, CantPteServir FROM PedCompraLinea WHERE idPedVentaLinea = 181910").Rows
        Assert.Equal(1, linea.Count)
        ' The served quantities set above are untouched.
        Assert.Equal({4.0, 0.0}, {CDbl(linea(0)(0)), CDbl(linea(0)(1))})
        Assert.All(Mensajes, Sub(m) Assert.Contains("contador", m))
    End Sub

    <Fact>
    Public Sub UnaLineaSinMaterialNoCortaElPedidoDeCompra()
        Responder()
        Mensajes.Clear()
        ' el primer pedido de venta lleva una línea sin material (portes), el segundo una de collarines
        PedidoVenta(18201, 4, 6)
        ' The first order's line loses its material and becomes Portes at 6 €.
        Datos.EjecutarSQL("UPDATE PedVentaLinea SET idMaterial = NULL, DesLinea = 'Portes' WHERE idPedVenta = 18201")
        PedidoVenta(18202, 4, 12.5)
        Call New DraviTia.PedidoVentaCompra("PedVenta", "PedVentaLinea", "", "PedCompra", "PedCompraLinea", "", "TipAgrupacion",
            Lineas("SELECT PedVenta.*, PedVentaLinea.* FROM PedVenta INNER JOIN PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta WHERE PedVenta.idPedVenta IN (18201, 18202)"),
            0, 1801, "Suministros Sur", "Suministros Sur S.A.", 1804, New Date(2026, 12, 14)).EjecutarProceso()
        ' la línea sin material no tiene precio de proveedor y lo dice; la de collarines entra con el suyo, en el mismo pedido
        Assert.Contains(Mensajes, Function(m) m.StartsWith("ReCalcularDatosLinea"))
        ' The collarín line gets the supplier's 8 € price.
        Dim linea = Leer("SELECT PreUni, SeguimientoPrecio, idPedCompra FROM PedCompraLinea WHERE idPedVentaLinea = 182020").Rows(0)
        Assert.Equal(8.0, CDbl(linea("PreUni")))
        Assert.Equal("PRECIO MATERIAL PROVEEDOR", linea("SeguimientoPrecio"))
        ' Both sale lines' purchase lines share one idPedCompra, so the portes line neither split
        ' nor cut the order.
        Assert.Equal(CInt(linea("idPedCompra")), CInt(Valor("SELECT idPedCompra FROM PedCompraLinea WHERE idPedVentaLinea = 182010")))
    End Sub
End Class
