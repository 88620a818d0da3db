' Turns selected sales order lines into one purchase order for a supplier, then prices each copied
' line from that supplier's prices. EjecutarProceso runs the inherited RecorrerLineas and then a
' pass over the selected lines joined to their headers. In that pass the first row writes the
' header, every row copies and prices its line, and the last row recalculates the totals. Writing
' the header fills dtIvaProveedor, dtCondicionPago and desCuentoPro, and the final total call
' reads them back, so the header step must come first. Failures are caught at several levels and
' shown in message boxes instead of being rethrown.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports NEGGeneral
Imports NEGFichas
Public Class PedidoVentaCompra
    Inherits FinancieroEA
    '*****************************************************************************
    ' PRIVADAS
    '*****************************************************************************
    Private negFichaFinan As New Financiero
    ''' <summary>
    ''' Set to idProveedor when a header is written; the billing-address query filters on it.
    ''' </summary>
    Private idCliente As Integer
    Private idProveedor As Integer
    Private nombrePro As String
    Private razonSocPro As String
    ''' <summary>
    ''' Counter configuration passed to Contador for the order number and stored in the header's
    ''' idCfgContador.
    ''' </summary>
    Private idCfgContadorPedCompra As Integer
    ''' <summary>
    ''' Unit price of the line being priced; overwritten for every line, so afterwards it only holds
    ''' the last line's price.
    ''' </summary>
    Private PrecioMat As Double
    ''' <summary>
    ''' Written into FechaPedido as yyyyMMdd; the grouping constructor leaves it at Date's default.
    ''' </summary>
    Private fechaPedido As Date
    ''' <summary>
    ''' Holds idTipIva, ValorReal and RE in columns 0 to 2. Both the header INSERT and the final
    ''' total call read it by position, so it must have a row once IvaProveedor has run.
    ''' </summary>
    Private dtIvaProveedor As New DataTable
    ''' <summary>
    ''' Holds idCnPago, RecargoFinanciero and DtoProntoPago in columns 0 to 2 after
    ''' ActualizarCondicionPago; stays an empty table when the supplier has no payment condition.
    ''' </summary>
    Private dtCondicionPago As New DataTable
    ''' <summary>
    ''' Supplier discount fetched with each header; it goes into DescPor and into the final
    ''' RecalcularTotal call.
    ''' </summary>
    Dim desCuentoPro As Double = 0
    '*****************************************************************************
    ' CONSTRUCTOR   
    '*****************************************************************************
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, _
                   ByVal ptablaPrincipalDest As String, ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, _
                   ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, _
                   ByVal pidProveedor As Integer, ByVal pnombrePro As String, ByVal prazonSocPro As String, ByVal pidCfgContador As Integer, _
                   ByVal pFechaPedido As Date)

        ' Stores the table names, the selection and the supplier details; nothing is read from the
        ' database until EjecutarProceso.
        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaLinOri = ptablaLinOri
            tablaAnexoOri = ptablaAnexoOri
            tablaPrincipalDest = ptablaPrincipalDest
            tablaLinDest = ptablaLinDest
            tablaAnexoDest = ptablaAnexoDest
            tablaTipAgrupacionCli = ptablaTipAgrupacionCli
            dtFilasSeleccionadas = pdtFilaseleccionadas
            idCfgCampoDest = pidCfgCampoDest
            idProveedor = pidProveedor
            nombrePro = pnombrePro
            razonSocPro = prazonSocPro
            idCfgContadorPedCompra = pidCfgContador
            fechaPedido = pFechaPedido
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' nuevo Contructor con agrupacion
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, _
                   ByVal ptablaPrincipalDest As String, ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, _
                   ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, _
           ByVal ptipoAgrupacion As Integer)

        ' Takes a grouping type instead of supplier data. idProveedor stays 0, the names stay
        ' Nothing and fechaPedido keeps Date's default, and the header INSERT and the supplier
        ' lookups run with those values.
        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaLinOri = ptablaLinOri
            tablaAnexoOri = ptablaAnexoOri
            tablaPrincipalDest = ptablaPrincipalDest
            tablaLinDest = ptablaLinDest
            tablaAnexoDest = ptablaAnexoDest
            tablaTipAgrupacionCli = ptablaTipAgrupacionCli
            dtFilasSeleccionadas = pdtFilaseleccionadas
            idCfgCampoDest = pidCfgCampoDest
            tipoAgrupacion = ptipoAgrupacion
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    '*****************************************************************************
    ' METODOS 
    '*****************************************************************************

    Public Sub EjecutarProceso()
        ' The grouping pass builds its IN list from cadenaidLineas, so by then it must hold
        ' comma-separated sales line ids; an empty list gives IN () and the query fails into that
        ' method's message box.
        RecorrerLineas()
        RecorrerRegistrosPortipoAgrupacion()
    End Sub

    ''' <summary>
    ''' Hands each joined row to InsertarPorCliente in order. InsertarPorCliente has no handler of
    ''' its own, so an error from any insert ends the loop here and shows a single message.
    ''' </summary>
    Private Sub RecorrerRegistrosPortipoAgrupacion()
        Dim dtTabla As New DataTable
        Dim nFila As Integer
        Dim nAgrupacion As Integer

        Try
            ' PEDIDOS
            nAgrupacion = 1
            ' Rows come ordered by sales order, so lines of the same order arrive together.
            ' InsertarPorCliente reads id plus the origin table names from these rows and filters
            ' them on idPedVentaLinea, so those columns must come out of the join.
            Me.cadenaSQL = " SELECT  PedVenta.*,PedVentaLinea.*  " & _
                           "FROM PedVenta INNER JOIN  PedVentaLinea ON PedVenta.idPedVenta = PedVentaLinea.idPedVenta " & _
                           " WHERE PedVentaLinea.idPedVentaLinea IN (" & cadenaidLineas & ")  " & _
                           " ORDER BY PedVenta.idPedVenta"

            dtTabla = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

            ' nAgrupacion is fixed at 1, so this branch always runs and the tipoAgrupacion set by
            ' the second constructor is not consulted here. With no matching rows the loop does
            ' nothing and no header is written.
            Select Case nAgrupacion
                Case 1
                    For nFila = 0 To dtTabla.Rows.Count - 1
                        ' Passes the joined table, not dtFilasSeleccionadas, so row indexes here
                        ' follow the ORDER BY above.
                        InsertarPorCliente(nFila, dtTabla)
                    Next
            End Select

            ' Drops one trailing character. The guard matters because Left with a length of -1
            ' throws on an empty string.
            If cadenaidLineasInsertadas <> "" Then
                cadenaidLineasInsertadas = Left(cadenaidLineasInsertadas, cadenaidLineasInsertadas.Length - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerRegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Handles one joined row: stores the origin header and line ids in the shared idCabOri and
    ''' idLinOri, then copies and prices the line.
    ''' </summary>
    Private Sub InsertarPorCliente(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        ' Column names are built from the origin table names, e.g. idPedVenta and idPedVentaLinea
        ' when those are PedVenta and PedVentaLinea.
        idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri)
        idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri)

        ' Every row goes under the one header written for row 0, so a run yields a single purchase
        ' order even when the lines come from several sales orders. Without that header no line
        ' is priced and no total recalculated: the pricing updates every purchase line made from
        ' the sales line, so it would rewrite an earlier order's line.
        If pnFila = 0 Then
            InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
            ' idCabeceraNuevo was just set by InsertarCabeceras. If the header failed,
            ' InsertarLineas is still called with whatever idCabeceraNuevo holds, but the line is
            ' not priced.
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            ' Select returns every row whose idPedVentaLinea matches, and (0) takes the first;
            ' that row supplies the fallback quantity and unit price.
            If InsertarCabeceraOk Then ActualizarDatosLinea(idLinOri, ReCalcularDatosLinea(idLinOri, pdtFilasSeleccionadas.Select("idPedVentaLinea=" & idLinOri & "")(0)))
        Else
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            If InsertarCabeceraOk Then ActualizarDatosLinea(idLinOri, ReCalcularDatosLinea(idLinOri, pdtFilasSeleccionadas.Select("idPedVentaLinea=" & idLinOri & "")(0)))
        End If

        If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 And InsertarCabeceraOk Then
            ' Runs only on the last row, after every line has been priced. Reads idTipIva and RE
            ' from dtIvaProveedor and RecargoFinanciero and DtoProntoPago from dtCondicionPago.
            ' Both were filled when row 0 wrote the header; a supplier without a payment
            ' condition leaves dtCondicionPago empty and gets 0 for both.
            RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0, dtIvaProveedor.Rows(0)(0), If(dtCondicionPago.Rows.Count > 0, dtCondicionPago.Rows(0)(1), 0), dtIvaProveedor.Rows(0)(2), If(dtCondicionPago.Rows.Count > 0, dtCondicionPago.Rows(0)(2), 0), desCuentoPro)
        End If

    End Sub

    ''' <summary>
    ''' Writes the purchase header by copying the amount fields of the source header and overlaying
    ''' the supplier's data, then patches the payment and type columns with separate UPDATEs.
    ''' InsertarCabeceraOk gates every later pricing and total step.
    ''' </summary>
    Private Sub InsertarCabeceras(ByVal pidCabOri As Integer, ByVal ptablaCabOri As String, ByVal ptablaCabDest As String)
        Dim ok As Boolean = True
        Dim dtIVA As New DataTable
        Dim sql As String
        Dim nombreContador As String
        InsertarCabeceraOk = False
        ' Contador is called outside the Try, so an exception from it skips this handler and
        ' propagates to the caller.
        nombreContador = Contador(ptablaCabDest, idCfgContadorPedCompra) ' Llamada al metodo Contador

        Try
            ' When the counter returns "ERROR" nothing is written and InsertarCabeceraOk stays
            ' False.
            If nombreContador <> "ERROR" Then
                ' Order matters: IvaProveedor must fill dtIvaProveedor before the INSERT reads
                ' Rows(0). If its query failed the table is still empty, that read throws and the
                ' catch clears InsertarCabeceraOk.
                desCuentoPro = negFichaFinan.DescuentoProveedor(idProveedor)
                idCliente = idProveedor
                IvaProveedor()
                ' The new key is kept in idCabeceraNuevo, and every later UPDATE and line insert
                ' targets it.
                idCabeceraNuevo = Me.NegFichas.CalcularIdMaximo(ptablaCabDest, NEGGeneral.General.tipoAcceso.Normal)
                ' INSERT ... SELECT copies SubTotal, BaseImponible, the surcharge amounts and
                ' Total from the source header row; supplier, names, number, status 0 and tax
                ' columns are literals. Apostrophes in the names are doubled, and the date is
                ' written as an eight-digit yyyyMMdd string whatever the client culture.
                sql = "INSERT INTO " & ptablaCabDest & _
                        " (  id" & ptablaCabDest & ", NumOficial, FechaPedido,  " & _
                        " idProveedor, Nombre, RazonSocial, " & _
                        " idTipEstado" & ptablaCabDest & ", " & _
                        " SubTotal, DescPor, DescEur, " & _
                        " BaseImponible,  " & _
                        " idTipIva, IvaEuros, " & _
                        " RecargEquivPor,RecargEquivEur," & _
                        " RecargFinanPor, " & _
                        " RecargFinanEur, Total, idCfgContador " & _
                        " ) " & _
                        "   SELECT  " & idCabeceraNuevo & ", '" & nombreContador & "', '" & fechaPedido.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', " & idProveedor & ", '" & Replace(nombrePro, "'", "''") & "', '" & Replace(razonSocPro, "'", "''") & "', 0, " & _
                               " SubTotal, " & Me.NegFichas.FormatoSql(desCuentoPro.ToString("#,##0.00")) & ", 0, " & _
                               " BaseImponible,  " & dtIvaProveedor.Rows(0)(0).ToString & ", " & Me.NegFichas.FormatoSql(dtIvaProveedor.Rows(0)(1).ToString) & ",  " & _
                               " " & Me.NegFichas.FormatoSql(dtIvaProveedor.Rows(0)(2).ToString) & ", RecargEquivEur, RecargFinanPor,  " & _
                               " RecargFinanEur, Total," & idCfgContadorPedCompra & _
                               "  FROM " & ptablaCabOri & "  WHERE id" & ptablaCabOri & "= " & pidCabOri & " "
                Me.NegFichas.EjecutarSQL(sql, NEGGeneral.General.tipoAcceso.Normal)

                ' The flag is set before the follow-up updates. An exception they do not catch
                ' themselves reaches the catch below and clears the flag, although the header row
                ' is already written; examples are a failed cast or the unguarded supplier-type
                ' query.
                InsertarCabeceraOk = True
                ' ActualizarCondicionPago also refills dtCondicionPago, which InsertarPorCliente
                ' reads on the last row.
                ActualizarCondicionPago()
                ActualizarFormaPago()
                ActualizarTipoProveedor()

                ' ToUpper makes the table-name check case-insensitive; only FACOMPRA headers get
                ' the payment day and invoice type.
                If ptablaCabDest.ToUpper = "FACOMPRA" Then
                    ActualizarDiaPago()
                    ActualizarTipFactura()
                End If

            End If
        Catch ex As Exception
            InsertarCabeceraOk = False
            MessageBox.Show(ex.Message, "InsertarCabeceras", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one annex row under the new header, taking Observaciones from the Pre-prefixed origin
    ''' annex table for the source header, then shows a success message. Its key also comes from
    ''' CalcularIdMaximo.
    ''' </summary>
    Private Sub InsertarAnexo(ByVal pidCabecera As Integer, ByVal pidCabNuevo As Integer, ByVal ptablaPrincipalOri As String, ByVal ptablaAnexoOri As String, _
                             ByVal ptablaPrincipalDest As String, ByVal ptablaAnexoDest As String)
        Dim idAnexoNuevo As Integer
        Dim sql As String

        Try
            'seleccionamos el maximo id del anexo de dest
            idAnexoNuevo = Me.NegFichas.CalcularIdMaximo(ptablaAnexoDest, NEGGeneral.General.tipoAcceso.Normal)

            sql = "INSERT INTO " & ptablaAnexoDest & _
                     " (  id" & ptablaAnexoDest & ", id" & ptablaPrincipalDest & ", " & _
                     " Observaciones ) " & _
                     "VALUES (  SELECT  " & idAnexoNuevo & ", " & pidCabNuevo & ", " & _
                            " Observaciones  FROM Pre" & ptablaAnexoOri & "  WHERE id" & ptablaPrincipalOri & "= " & pidCabecera & " )"
            Me.NegFichas.EjecutarSQL(sql, NEGGeneral.General.tipoAcceso.Normal)
            MessageBox.Show("Acción Realizada Correctamente", "Generar Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the default address of type 4 into the new header. idCliente equals idProveedor once
    ''' a header is written, so CliDomicilio is queried with the supplier id.
    ''' </summary>
    Private Sub ActualizarDomicilioFacturacion()
        Dim dtDomicilio As New DataTable
        ' Actualizamos los Datos del Domicilio: Dirección
        'primero seleccionamos los datos del domicilio del cliente
        Try
            ' The LEFT OUTER JOIN keeps an address that has no province, and its province then
            ' reads as an empty string. Only SqlException is caught; on that error dtDomicilio
            ' stays empty and the update is skipped.
            cadenaSQL = " SELECT CliDomicilio.IDCliDomicilio,        CliDomicilio.Direccion, " & _
                            vbTab & vbTab & "CliDomicilio.Poblacion,  " & _
                            vbTab & vbTab & "TipProvincia.DesTipProvincia,  " & _
                            vbTab & vbTab & "CliDomicilio.CP  " & _
                            "FROM   " & _
                            vbTab & "   CliDomicilio INNER JOIN        " & _
                            "TipDomicilioCliente ON CliDomicilio.idTipDomicilioCliente = TipDomicilioCliente.idTipDomicilioCliente LEFT OUTER JOIN        " & _
                            "TipProvincia ON CliDomicilio.idTipProvincia = TipProvincia.idTipProvincia  " & _
                            "WHERE        " & _
                            "(TipDomicilioCliente.idTipDomicilioCliente = 4) AND (CliDomicilio.Predeterminado = 1) AND         " & _
                            "(CliDomicilio.idCliente=" & idCliente & ")"

            dtDomicilio = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

        Catch exp As SqlException
            MessageBox.Show(exp.Message, "Seleccionar domicilio facturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        If dtDomicilio.Rows.Count > 0 Then
            Try
                ' Uses only the first row when several addresses match, with apostrophes doubled
                ' in each text value.
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  IDCliDomicilio=" & dtDomicilio.Rows(0)(0).ToString & "," & _
                                                "       Direccion='" & Replace(dtDomicilio.Rows(0)(1).ToString, "'", "''") & "'," & _
                                                "       Poblacion='" & Replace(dtDomicilio.Rows(0)(2).ToString, "'", "''") & "'," & _
                                                "       Provincia='" & Replace(dtDomicilio.Rows(0)(3).ToString, "'", "''") & "'," & _
                                                "       CP='" & Replace(dtDomicilio.Rows(0)(4).ToString, "'", "''") & "'" & _
                                                "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "

                Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            Catch exp As SqlException
                MessageBox.Show(exp.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The query sits outside any Try, so its failures propagate to InsertarCabeceras.
    ''' </summary>
    Private Sub ActualizarTipoProveedor()
        Dim dtTipoProveedor As New DataTable
        cadenaSQL = " SELECT idTipProveedor FROM   Proveedor " & _
                    " WHERE  (idProveedor = " & idProveedor & ")"
        dtTipoProveedor = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

        If dtTipoProveedor.Rows.Count > 0 Then
            ' A NULL idTipProveedor comes back as DBNull, which fails this type test, so the
            ' header column is left as inserted.
            If TypeOf dtTipoProveedor.Rows(0)(0) Is Integer Then
                Try
                    cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  idTipProveedor=" & dtTipoProveedor.Rows(0)(0).ToString & "" & _
                                    "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "

                    Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
                Catch exp As SqlException
                    MessageBox.Show(exp.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub

    Private Sub ActualizarTipFactura()

        Try
            ' Sets the invoice type to 0 on the new header; it is called only when the destination
            ' is FACOMPRA.
            cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  idTipFactura=0" & _
                                    "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "

            Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch exp As SqlException
            MessageBox.Show(exp.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ActualizarDiaPago()
        Dim dtDiaPago As New DataTable
        Try
            ' On a query error dtDiaPago stays empty and no update runs.
            cadenaSQL = " SELECT idTipDiaPago  FROM ProAnexo  WHERE idProveedor=" & idProveedor & " "
            dtDiaPago = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

        Catch exp As SqlException
            MessageBox.Show(exp.Message, "Seleccionar dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' DBNull converts to an empty string, so a supplier without a payment day leaves the
        ' column as inserted; with several ProAnexo rows the first one wins.
        If dtDiaPago.Rows.Count > 0 AndAlso dtDiaPago.Rows(0)(0).ToString <> "" Then
            Try
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  idTipDiaPago=" & dtDiaPago.Rows(0)(0).ToString & "" & _
                                "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            Catch exp As SqlException
                MessageBox.Show(exp.Message, "Actualizar datos dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Replaces the shared dtCondicionPago; if the query throws, the table keeps its previous
    ''' contents.
    ''' </summary>
    Private Sub ActualizarCondicionPago()
        Try
            cadenaSQL = " SELECT CnPago.idCnPago, CnPago.RecargoFinanciero,CnPago.DtoProntoPago " & _
                        " FROM ProAnexo INNER JOIN  CnPago ON ProAnexo.idCnPago = CnPago.idCnPago " & _
                        " WHERE idProveedor=" & idProveedor & " "
            dtCondicionPago = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch exp As SqlException
            MessageBox.Show(exp.Message, "Seleccionar Condicion Pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        If dtCondicionPago.Rows.Count > 0 AndAlso dtCondicionPago.Rows(0)(0).ToString <> "" Then
            Try
                ' Both percentages are formatted with two decimals and passed through FormatoSql.
                ' CDbl on a NULL surcharge or discount throws InvalidCastException, which this
                ' SqlException handler does not catch.
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  idCnPago=" & CInt(dtCondicionPago.Rows(0)(0)) & "," & _
                                "  RecargFinanPor=" & Me.NegFichas.FormatoSql(CDbl(dtCondicionPago.Rows(0)(1)).ToString("#,##0.00")) & "," & _
                                "  DescProPagoPor=" & Me.NegFichas.FormatoSql(CDbl(dtCondicionPago.Rows(0)(2)).ToString("#,##0.00")) & _
                                "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            Catch exp As SqlException
                MessageBox.Show(exp.Message, "Actualizar datos condicion de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub ActualizarFormaPago()
        Dim dtForma As New DataTable
        Try
            ' Same pattern as the payment day: uses the first ProAnexo row, and skips the update
            ' on error, no row or NULL.
            cadenaSQL = " SELECT idTipFormaPago  FROM PROANEXO  WHERE IDPROVEEDOR=" & idProveedor & " "
            dtForma = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

        Catch exp As SqlException
            MessageBox.Show(exp.Message, "Seleccionar Condicion Pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        If dtForma.Rows.Count > 0 AndAlso dtForma.Rows(0)(0).ToString <> "" Then
            Try
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & "  SET  idTipFormaPago=" & dtForma.Rows(0)(0).ToString & "" & _
                                "  WHERE id" & Me.tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            Catch exp As SqlException
                MessageBox.Show(exp.Message, "Actualizar datos forma de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds a one-row table for ActualizarDatosLinea, which reads SUBTOTAL, DESCEUROS,
    ''' TOTALLINEA, PrecioCoste and SeguimientoPrecio by name. The supplier's price for the line's
    ''' material wins. Without one, the row's PreUni is used and the source is marked PRECIO VENTA.
    ''' Any failure shows a message and returns Nothing.
    ''' </summary>
    Private Function ReCalcularDatosLinea(ByVal pidLinOri As Integer, ByVal pFila As DataRow) As DataTable
        Dim nuevaCant As Double
        Dim dtSubtotal As New DataTable
        Dim dtCantidadLin As New DataTable
        Dim dtCantidad As New DataTable
        ' Created on each call because a DataColumn can belong to only one DataTable; reusing them
        ' for a second line would fail on Add.
        Dim pPrecioCoste As New DataColumn("PrecioCoste", System.Type.GetType("System.String"))
        Dim SeguimientoPrecio As New DataColumn("SeguimientoPrecio", System.Type.GetType("System.String"))
        pPrecioCoste.DefaultValue = 1
        pPrecioCoste.Caption = "PrecioCoste"
        Try
            cadenaSQL = " SELECT idMaterial,Cantidad " & _
                        " FROM  " & _
                        " PedVentaLinea " & _
                        " WHERE  (idPedVentaLinea = " & pidLinOri & ") "

            ' An unknown line id leaves this table empty, Rows(0) throws and the function returns
            ' Nothing.
            dtCantidadLin = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            dtSubtotal = negFichaFinan.PrecioProveedor(idProveedor, dtCantidadLin.Rows(0)("idMaterial"))
            If dtSubtotal.Rows.Count > 0 Then
                ' The quantity always comes from CantidadPedido, which also rewrites the purchase
                ' line's quantities.
                nuevaCant = CantidadPedido(pidLinOri, dtCantidadLin.Rows(0)("Cantidad"))
                PrecioMat = dtSubtotal.Rows(0)(0)
                dtCantidad = negFichaFinan.CalcularLineaFinanciero(nuevaCant, PrecioMat, 0, Financiero.Entidad.Proveedor)
                ' Values are written by position, so PrecioCoste lands at index 3 and
                ' SeguimientoPrecio at index 4 only when CalcularLineaFinanciero returns exactly
                ' three columns.
                dtCantidad.Columns.Add(pPrecioCoste)
                ' Stored as text in the current culture's #,##0.00 form; ActualizarDatosLinea
                ' converts it back for SQL.
                dtCantidad.Rows(0)(3) = PrecioMat.ToString("#,##0.00")
                dtCantidad.Columns.Add(SeguimientoPrecio)
                dtCantidad.Rows(0)(4) = dtSubtotal.Rows(0)("Seguimiento")
            Else
                nuevaCant = CantidadPedido(pidLinOri, pFila("Cantidad"))
                PrecioMat = pFila("PreUni")
                dtCantidad = negFichaFinan.CalcularLineaFinanciero(nuevaCant, PrecioMat, 0, Financiero.Entidad.Proveedor)
                dtCantidad.Columns.Add(pPrecioCoste)
                dtCantidad.Rows(0)(3) = PrecioMat.ToString("#,##0.00")
                dtCantidad.Columns.Add(SeguimientoPrecio)
                dtCantidad.Rows(0)(4) = "PRECIO VENTA"
            End If
            Return dtCantidad
        Catch exp As Exception
            MessageBox.Show(exp.Message, "ReCalcularDatosLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Returns the selected quantity for this sales line and writes it to every linked
    ''' PEDCOMPRALINEA row, with pending equal to it and served set to 0. Both branches yield that
    ''' quantity: selected 3 against a sales line of 5 returns 3, and 5 against 5 returns 5. With no
    ''' matching row, rFilat(0) throws and 0 is returned.
    ''' </summary>
    Private Function CantidadPedido(ByVal pidLinOri As Integer, ByVal pCantidad As Double) As Double
        Dim dtFilaSeleccionada As New DataTable("CANTIDAD")
        Dim rFilat() As DataRow

        Try
            dtFilaSeleccionada = dtFilasSeleccionadas.Clone
            ' Reads dtFilasSeleccionadas from the constructor, not the joined table, so the
            ' quantity comes from the caller's selection.
            rFilat = dtFilasSeleccionadas.Select("idPedVentaLinea=" & pidLinOri & "")
            dtFilaSeleccionada.ImportRow(rFilat(0))
            ' actualizamos la cantidad de la bbdd con la cantidad recalculada
            cadenaSQL = " UPDATE PEDCOMPRALINEA  " & _
                        " SET Cantidad=" & Replace(CDbl(rFilat(0)("Cantidad")).ToString, ",", ".") & ", " & _
                        " CantPteServir=" & Replace(CDbl(rFilat(0)("Cantidad")).ToString, ",", ".") & ", " & _
                        " CantServida=0  " & _
                        " WHERE (IDPEDVENTALINEA=" & pidLinOri & " )"

            Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)
            If CDbl(rFilat(0)("Cantidad")) <> pCantidad Then
                Return rFilat(0)("Cantidad")
            Else
                Return pCantidad
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message, "CantidadPedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Writes the recalculated unit price, subtotal and total into every purchase line linked to
    ''' the sales line and sets both discount columns to 0.
    ''' </summary>
    Private Sub ActualizarDatosLinea(ByVal pidLinOrigen As Integer, ByVal pdtCalculoLinea As DataTable)
        Dim descuentoEuros As String
        ' ReCalcularDatosLinea returns Nothing after showing its error; that line keeps the figures
        ' it was copied with, and the remaining lines are still priced.
        If pdtCalculoLinea Is Nothing Then Exit Sub
        ' The replacements expect a culture that groups with points and uses a decimal comma. With
        ' it, 1234.5 arrives as 1.234,50, loses its point to become 1234,50, and then becomes
        ' 1234.50 for SQL.
        Dim PrecioCoste As String = Replace(pdtCalculoLinea.Rows(0)("PrecioCoste").ToString, ".", "")
        Dim SubTotal As String = Replace(pdtCalculoLinea.Rows(0)("SUBTOTAL").ToString, ".", "")
        descuentoEuros = Replace(pdtCalculoLinea.Rows(0)("DESCEUROS").ToString, ".", "")
        Dim totalLinea As String = Replace(pdtCalculoLinea.Rows(0)("TOTALLINEA").ToString, ".", "")

        PrecioCoste = Replace(PrecioCoste, ",", ".")
        SubTotal = Replace(SubTotal, ",", ".")
        descuentoEuros = Replace(descuentoEuros, ",", ".")
        totalLinea = Replace(totalLinea, ",", ".")
        Try
            If pdtCalculoLinea.Rows.Count > 0 Then
                cadenaSQL = " UPDATE PEDCOMPRALINEA  " & _
                           " SET PREUNI=" & PrecioCoste & ", " & _
                           " SUBTOTAL=" & SubTotal & ", " & _
                           " DESCPOR=0, " & _
                           " DESCEUR=0, " & _
                           " TOTAL=" & totalLinea & ", " & _
                           " NombreTarifa='',  SeguimientoPrecio=@SeguimientoPrecio" & _
                           "  WHERE (IDPEDVENTALINEA=" & pidLinOrigen & " )"

                ' SeguimientoPrecio goes in as a parameter rather than being concatenated, so its
                ' text needs no quoting. The UPDATE runs through a DATConSQLServer connection
                ' instead of NegFichas.
                Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
                Conexion.AgregarParametro("SeguimientoPrecio", pdtCalculoLinea.Rows(0)("SeguimientoPrecio").ToString)
                Conexion.EjecutarSQL(cadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message, "ActualizarDatosLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub IvaProveedor()
        ' carga en dtIvaProveedor el idtipiva, ValorReal, re del proveedor actual
        ' si no hay I.v.a. para el proveedor actual se deja a 0
        Try
            cadenaSQL = " SELECT ProAnexo.idTipIva, TipIva.ValorReal, TipIva.RE " & _
                        " FROM ProAnexo INNER JOIN  " & _
                        "  TipIva ON ProAnexo.idTipIva = TipIva.idTipIva " & _
                        " WHERE (ProAnexo.idProveedor = " & idProveedor & ") "
            ' With several ProAnexo rows, every later read uses the first one.
            dtIvaProveedor = Me.NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Normal)

            If dtIvaProveedor.Rows.Count = 0 Then
                MessageBox.Show("El proveedor: " & razonSocPro & " no tiene i.v.a. asignado, el pedido se creará sin i.v.a.", "I.V.A. Proveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The placeholder row keeps the Rows(0) reads in InsertarCabeceras and
                ' InsertarPorCliente from failing. Its string 0 values end up in idTipIva and the
                ' tax and RE columns.
                dtIvaProveedor.Rows.Add(dtIvaProveedor.NewRow())
                dtIvaProveedor.Rows(0)(0) = "0"
                dtIvaProveedor.Rows(0)(1) = "0"
                dtIvaProveedor.Rows(0)(2) = "0"
            End If

        Catch exp As Exception
            ' A failing query leaves dtIvaProveedor as it was; before any header is written, that
            ' is the empty table the field was created with.
            MessageBox.Show(exp.Message, "IvaProveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
