' Copies selected source document lines into new destination documents, one customer at a time,
' then moves each line's validated quantity from the source line to the new line. EjecutarProceso
' drives the work: RecorrerLineas runs first, RegistrosPortipoAgrupacion lists the customers of
' the lines in cadenaidLineas, and RecorrerRegistrosPortipoAgrupacion reads each customer's lines
' and passes them row by row to InsertaPorPresupuesto or InsertarPorCliente. These call
' InsertarCabeceras and InsertarLineas, which share state through fields. InsertarCabeceras sets
' idCabeceraNuevo and InsertarCabeceraOk, and InsertarLineas writes only while the flag is True
' and attaches its lines to idCabeceraNuevo. Most errors are caught where they occur and shown in
' a message box.
Imports System.Data.SqlClient
Imports NEGGeneral.General
Imports NEGFichas
''' <summary>
''' Table names are held as text in inherited fields and joined into every query. Each table
''' therefore needs an id column named "id" plus the table name, and each line table needs a column
''' named "id" plus its header table's name.
''' </summary>
Public Class Prestamos
    Inherits FinancieroEA
    ''' <summary>
    ''' Set once in the constructor and used for every header this instance creates. The header's
    ''' customer id, name, company name and default address all come from it.
    ''' </summary>
    Private idCliente As Int32
    ''' <summary>
    ''' Quantity moved by the last EAPedidoAlbaran call. InsertarLineas passes it to
    ''' InsertarSeguimiento right after that call, so the two calls must stay in that order.
    ''' </summary>
    Private cantPrestamo As Double = 0

    ''' <summary>
    ''' Proceso de prestamos.
    ''' </summary>
    ''' <param name="ptablaPrincipalOri">Tabla principal de origen. Ej. AlVenta</param>
    ''' <param name="ptablaLinOri">Tabla lineas de origen. Ej. AlVentaLin</param>
    ''' <param name="ptablaAnexoOri">Tabla de origen anexo de cabecera. Ej. AlVentaAux</param>
    ''' <param name="ptablaPrincipalDest">Tabla principal de destino. Ej. PedVenta</param>
    ''' <param name="ptablaLinDest"> Tabla lineas de destino. Ej. PedVentaLin</param>
    ''' <param name="ptablaAnexoDest">Tabla de destino anexo de cabecera. Ej. PedVentaAux</param>
    ''' <param name="ptablaTipAgrupacionCli">Tabla de tipos de agrupacion de que tenemos asignado en el cliente 
    ''' (esta lleva el nombre id + la tabla que le pasamos)</param>
    ''' <param name="pdtFilaseleccionadas">DataTable de las filas seleccionadas de la grid</param>
    ''' <param name="pidCfgCampoDest">Valor del idCfgCampo de la tabla de destino</param>
    ''' <param name="pStockNegativo">Valor booleano que indica si el financieroEA acepta stock negativo o no</param>
    ''' <param name="pidCliente"> Id de cliente</param>
    Public Sub New(ptablaPrincipalOri As String, ptablaLinOri As String, ptablaAnexoOri As String, ptablaPrincipalDest As String, _
                   ptablaLinDest As String, ptablaAnexoDest As String, ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, _
                   ByVal pidCfgCampoDest As Int32, pStockNegativo As Boolean, ByVal pidCliente As Int32)
        ' Only copies the arguments into fields. This overload does not set tipoAgrupacion, so the
        ' inherited field keeps whatever value it already holds.
        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaLinOri = ptablaLinOri
            tablaAnexoOri = ptablaAnexoOri
            tablaPrincipalDest = ptablaPrincipalDest
            tablaLinDest = ptablaLinDest
            tablaAnexoDest = ptablaAnexoDest
            tablaTipAgrupacionCli = ptablaTipAgrupacionCli
            ' EAPedidoAlbaran looks these grid rows up again by line id. They must therefore hold
            ' the idMaterial, idAlmacen, CantidadValida, CantServida, CantPteServir, DescPor1 and
            ' PreUni columns.
            dtFilasSeleccionadas = pdtFilaseleccionadas
            idCfgCampoDest = pidCfgCampoDest
            StockNegativo = pStockNegativo
            idCliente = pidCliente
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Proceso de Préstamos.
    ''' </summary>
    ''' <param name="ptablaPrincipalOri">Tabla principal de origen. Ej. AlVenta.</param>
    ''' <param name="ptablaLinOri">Tabla lineas de origen. Ej. AlVentaLin</param>
    ''' <param name="ptablaAnexoOri">Tabla de origen anexo de cabecera. Ej. AlVentaAux</param>
    ''' <param name="ptablaPrincipalDest">Tabla principal de destino. Ej. PedVenta.</param>
    ''' <param name="ptablaLinDest">Tabla lineas de destino. Ej. PedVentaLin</param>
    ''' <param name="ptablaAnexoDest">Tabla de destino anexo de cabecera. Ej. PedVentaAux</param>
    ''' <param name="ptablaTipAgrupacionCli">Tabla de tipos de agrupacion de que tenemos asignado en el cliente 
    ''' (esta lleva el nombre id + la tabla que le pasamos)</param>
    ''' <param name="pdtFilaseleccionadas">DataTable de las filas seleccionadas de la grid</param>
    ''' <param name="pidCfgCampoDest">Valor del idCfgCampo de la tabla de destino</param>
    ''' <param name="ptipoAgrupacion">Valor del tipo de agrupacion pasado al proceso de financieroEA, por ejemplo -1 para 
    ''' que regrupe segun las formas de agrupacion de los clientes, 0 para que agrupe por el mismo presupuesto, 1 
    ''' para agrupar por cliente.</param>
    ''' <param name="pStockNegativo">Valor booleano que indica si el financieroEA acepta stock negativo o no</param>
    ''' <param name="pidCliente">Id de cliente</param>
    Public Sub New(ptablaPrincipalOri As String, ptablaLinOri As String, ptablaAnexoOri As String, _
            ptablaPrincipalDest As String, _
            ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, _
            ByVal pidCfgCampoDest As Int32, ByVal ptipoAgrupacion As Int32, pStockNegativo As Boolean, ByVal pidCliente As Int32)
        ' Same as the other constructor, but it also sets the grouping mode. A value of -1 uses
        ' each customer's own grouping value, while 0 or 1 forces that mode for every customer.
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
            ' Only 0 and 1 are handled by the Select Case in RecorrerRegistrosPortipoAgrupacion.
            ' Any other resolved value matches no case, so nothing is inserted for that customer.
            tipoAgrupacion = ptipoAgrupacion
            StockNegativo = pStockNegativo
            idCliente = pidCliente
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' RecorrerLineas is not declared in this class and runs first. The two later steps filter on
    ''' cadenaidLineas, and the last step reads dtRegistrosPorAgrupacion, which the middle step
    ''' fills, so the order cannot change.
    ''' </summary>
    Public Sub EjecutarProceso()
        RecorrerLineas()
        RegistrosPortipoAgrupacion()
        RecorrerRegistrosPortipoAgrupacion()
    End Sub

    Private Sub RegistrosPortipoAgrupacion()
        Try
            ' Returns one row per distinct customer and grouping value among the selected lines,
            ' ordered by that value. For tablaTipAgrupacionCli = X, the column read is
            ' CliAnexo.idX. The LEFT OUTER JOIN keeps customers that have no CliAnexo row; their
            ' grouping column comes back NULL, and the next step treats that as having no grouping
            ' set.
            cadenaSQL = "SELECT CliAnexo.id" + tablaTipAgrupacionCli + _
                        ", Cliente.idCliente, Cliente.RazonSocial FROM " + tablaLinOri + " INNER JOIN  " + tablaPrincipalOri + " ON " + tablaLinOri + ".id" + tablaPrincipalOri + " = " + tablaPrincipalOri + ".id" + tablaPrincipalOri + " INNER JOIN  Cliente ON " + _
                        tablaPrincipalOri + ".idCliente = Cliente.idCliente LEFT OUTER JOIN  CliAnexo ON Cliente.idCliente = CliAnexo.idCliente WHERE     (" + tablaLinOri + ".id" + tablaLinOri + " IN (" + cadenaidLineas + ")) GROUP BY CliAnexo.id" + tablaTipAgrupacionCli + ", Cliente.idCliente,Cliente.RazonSocial ORDER BY CliAnexo.id" + tablaTipAgrupacionCli + ""
            ' If the query throws, the message is shown and dtRegistrosPorAgrupacion keeps the
            ' value it had before.
            dtRegistrosPorAgrupacion = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per customer row. For each customer it fetches the selected lines joined with
    ''' their headers, then passes each row in turn, by index, to the inserter chosen by the
    ''' grouping value.
    ''' </summary>
    Private Sub RecorrerRegistrosPortipoAgrupacion()
        Dim dttabla As New DataTable
        Dim ind As Integer
        Dim ind1 As Integer
        ' Declared outside the loop, so with mode -1 it keeps the previous customer's value until
        ' a new one is read. The check on the grouping column before the Select Case stops such a
        ' leftover value from being used.
        Dim idtipoAgrupacion As Integer
        Dim grupo As String
        Try
            For ind = 0 To dtRegistrosPorAgrupacion.Rows.Count - 1
                If tipoAgrupacion <> -1 Then
                    idtipoAgrupacion = tipoAgrupacion
                Else
                    ' With -1 the customer's own grouping value decides. A NULL value is not
                    ' converted here, and the check below skips that customer.
                    If dtRegistrosPorAgrupacion.Rows(ind)("id" + tablaTipAgrupacionCli).ToString <> "" Then
                        idtipoAgrupacion = dtRegistrosPorAgrupacion.Rows(ind)("id" + tablaTipAgrupacionCli)
                    End If
                End If

                ' Rows come sorted by header id (by date first for ALVENTA), so lines of one
                ' source header arrive next to each other. InsertaPorPresupuesto depends on this,
                ' because it detects a new header only by comparing each row with the row before
                ' it.
                If tablaPrincipalOri.ToUpper = "ALVENTA" Then
                    grupo = " ORDER BY " + tablaPrincipalOri + ".Fecha, " + tablaPrincipalOri + ".id" + tablaPrincipalOri
                Else
                    grupo = " ORDER BY " + tablaPrincipalOri + ".id" + tablaPrincipalOri + ""
                End If
                ' Selects every header and line column for one customer, limited to the selected
                ' line ids. The per-customer filter uses the idCliente value from the current
                ' grouping row.
                cadenaSQL = " SELECT " + tablaPrincipalOri + ".*," + tablaLinOri + ".*  " + _
                            " FROM  " + tablaLinOri + " INNER JOIN " + " " + tablaPrincipalOri + _
                            " ON " + tablaLinOri + ".id" + tablaPrincipalOri + " = " + tablaPrincipalOri + ".id" + tablaPrincipalOri + " " + _
                            " WHERE (" + tablaLinOri + ".id" + tablaLinOri + " IN (" + cadenaidLineas + ")) AND " + _
                            " (" + tablaPrincipalOri + ".idCliente =" & dtRegistrosPorAgrupacion.Rows(ind)("idCliente") & ") "
                cadenaSQL = cadenaSQL + grupo
                ' dttabla is replaced for each customer, and row indexes restart at 0. This is how
                ' each inserter knows that row 0 opens a new destination header.
                dttabla = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)
                ' This check applies in every mode, even when tipoAgrupacion is fixed at 0 or 1. A
                ' customer with no grouping value of their own is skipped with a message and none
                ' of their lines are inserted.
                If dtRegistrosPorAgrupacion.Rows(ind)("id" + tablaTipAgrupacionCli).ToString <> "" Then
                    Select Case idtipoAgrupacion
                        ' Mode 0 gives one destination header per source header among this
                        ' customer's rows.
                        Case 0
                            For ind1 = 0 To dttabla.Rows.Count - 1
                                InsertaPorPresupuesto(ind1, dttabla)
                            Next
                        ' Mode 1 gives a single destination header for all of this customer's
                        ' rows.
                        Case 1
                            For ind1 = 0 To dttabla.Rows.Count - 1
                                InsertarPorCliente(ind1, dttabla)
                            Next
                    End Select
                Else
                    MessageBox.Show("El Cliente : " & dtRegistrosPorAgrupacion.Rows(ind)("RazonSocial") & ", no tiene asignado una forma de agrupación", "Comprobar Agrupación Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Next
            ' Left keeps all but the final character, e.g. "12,15," becomes "12,15". The empty
            ' check avoids calling Left with a length of -1.
            If cadenaidLineasInsertadas <> "" Then
                cadenaidLineasInsertadas = Left(cadenaidLineasInsertadas, cadenaidLineasInsertadas.Length - 1)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerRegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new destination header at row 0 and whenever the source header id differs from the
    ''' previous row's. Trace for header ids A, A, B: row 0 creates header A' with its line, and row
    ''' 1 adds a line to A'. Row 2 first totals A' using row 1, then creates B' with its line and,
    ''' being the last row, totals B'.
    ''' </summary>
    Private Sub InsertaPorPresupuesto(ByVal pnFila As Integer, pdtFilasSeleccionadas As DataTable)
        Try
            idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" + tablaPrincipalOri)
            idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" + tablaLinOri)
            ' This runs before InsertarCabeceras on purpose. idCabeceraNuevo still holds the
            ' previous destination header here, so that header is totalled before the field is
            ' overwritten.
            If pnFila > 0 Then
                If pdtFilasSeleccionadas.Rows(pnFila - 1)("id" + tablaPrincipalOri) <> idCabOri Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila - 1)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
                End If
            End If
            ' When the table has a single row, this block totals the header and the last-row check
            ' below runs for the same row as well.
            If pnFila = 0 Then
                InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
                If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
                End If
            Else
                ' Reached only for rows after the first. A change of source header opens a new
                ' destination header; otherwise the line joins the current one.
                If pnFila > 0 And pdtFilasSeleccionadas.Rows(pnFila - 1)("id" + tablaPrincipalOri) <> idCabOri Then
                    InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                    InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
                Else
                    InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
                End If
            End If
            ' The last row closes the header that is still open. The total uses the current row's
            ' index.
            If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila)
                EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertaPorPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Every row of one customer goes under one header copied from the first row's source header,
    ''' so amounts and payment terms come from that header only. The total is recalculated once,
    ''' after the last row. Exceptions are not caught here, so they reach
    ''' RecorrerRegistrosPortipoAgrupacion, whose catch ends the loop over the remaining customers.
    ''' </summary>
    Private Sub InsertarPorCliente(ByVal pnFila As Integer, pdtFilasSeleccionadas As DataTable)
        idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" + tablaPrincipalOri)
        idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" + tablaLinOri)
        If pnFila = 0 Then
            InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)

        Else
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)

        End If
        If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
            RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0)
            EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
        End If
    End Sub

    ''' <summary>
    ''' Creates one destination header by copying a source header row with INSERT ... SELECT. The
    ''' id, number, date, customer, names and state are replaced, and the customer's default address
    ''' is filled in afterwards.
    ''' </summary>
    Private Sub InsertarCabeceras(ByVal pidCabOri As Int32, ByVal ptablaCabOri As String, ByVal ptablaCabDest As String)
        Dim dtCliente As New DataTable
        Dim sinsert As String
        ' Contador signals failure with the text "ERROR". In that case no header is written
        ' and InsertarCabeceraOk is set False.
        Dim numOfi As String = Contador(ptablaCabDest)
        ' Contador is called before this Try, so an exception it raises is not handled here but
        ' goes to the caller.
        Try
            ' Reset first, so a skipped or failed header makes InsertarLineas write nothing until
            ' the next header succeeds.
            InsertarCabeceraOk = False
            If numOfi <> "ERROR" Then

                ' The customer read here is idCliente from the constructor, not the source
                ' header's idCliente column.
                cadenaSQL = "SELECT IDCLIENTE, Nombre, RazonSocial FROM Cliente WHERE idCliente= " & idCliente & ""
                dtCliente = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)
                ' With no Cliente row for idCliente, nothing is written and the flag stays
                ' False.
                If dtCliente.Rows.Count > 0 Then
                    ' The new id is stored in idCabeceraNuevo before the insert. InsertarLineas,
                    ' RecalcularTotal and ActualizarDomicilio all locate the new header through
                    ' this field afterwards.
                    idCabeceraNuevo = NegFichas.CalcularIdMaximo(ptablaCabDest, tipoAcceso.SqlServer)
                    ' Amounts, payment terms and tax come from the source header as they
                    ' stand, and the state is set to 0. The date is today's, sent as yyyyMMdd
                    ' text. Single quotes in Nombre and
                    ' RazonSocial are doubled for the SQL literal.
                    sinsert = "INSERT INTO " + ptablaCabDest + " ( " +
                              " id" + _
                        ptablaCabDest + ", NumOficial, Fecha,  " +
                              " idCliente, Nombre, " +
                              " RazonSocial, " +
                              " idCnPago,idTipFormaPago,idTipEstado" + ptablaCabDest + ", " +
                              " SubTotal, DescPor, DescEur, " +
                              " BaseImponible, idTipIva, IvaEuros, " +
                              " RecargEquivPor,RecargEquivEur, RecargFinanPor, " +
                              " RecargFinanEur, Total, idCfgContador, " +
                              " DescProPagoPor, DescProPagoEur " + _
                              " )   " +
                   " SELECT " + _
                                " " & idCabeceraNuevo & ", '" + numOfi + "', '" + DateTime.Now.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) + "'," + _
                                " " & idCliente & " , '" & Replace(dtCliente.Rows(0)("Nombre").ToString, "'", "''") & "'," + _
                                " '" & Replace(dtCliente.Rows(0)("RazonSocial").ToString, "'", "''") & "' ," + _
                                " idCnPago, idTipFormaPago, " + _
                                " 0, " + _
                                " SubTotal, DescPor, DescEur, " + _
                                " BaseImponible, idTipIva, IvaEuros,  " + _
                                " RecargEquivPor, RecargEquivEur, RecargFinanPor, " + _
                                " RecargFinanEur, Total," & idCfgContador & ", " + _
                                " DescProPagoPor, DescProPagoEur " + _
                    " FROM " & ptablaCabOri & " " + _
                    " WHERE id" & ptablaCabOri & "= " & pidCabOri & " "
                    NegFichas.EjecutarSQL(sinsert, tipoAcceso.SqlServer)
                    ' Set only after EjecutarSQL returns. An exception there goes to the catch
                    ' below, which leaves the flag False.
                    InsertarCabeceraOk = True
                    ' Must follow the insert, because it updates the row whose id is
                    ' idCabeceraNuevo.
                    ActualizarDomicilio()

                End If
            End If
        Catch ex As Exception
            InsertarCabeceraOk = False
            MessageBox.Show(ex.Message, "InsertarCabeceras", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InsertarAnexo(ByVal pidCabecera As Int32, pidCabNuevo As Int32, ByVal ptablaPrincipalOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, _
                              ByVal ptablaAnexoDest As String)
        Dim idanexo As Integer
        Dim sinserta As String
        Try
            idanexo = NegFichas.CalcularIdMaximo(ptablaAnexoDest, tipoAcceso.SqlServer)
            sinserta = "INSERT INTO " & ptablaAnexoDest & " (  " + _
                             "id" & ptablaAnexoDest + ", " + _
                             "id" & ptablaPrincipalDest + ", " + _
                             " Observaciones )" + _
                       " VALUES ( " +
                       " SELECT  " & idanexo & ", " & pidCabNuevo & ", " + _
                             " Observaciones " + _
                             " FROM Pre" + ptablaAnexoOri + " " + _
                             " WHERE id" + ptablaPrincipalOri + "= " & pidCabecera & " )"

            NegFichas.EjecutarSQL(sinserta, tipoAcceso.SqlServer)
            MessageBox.Show("Acción Realizada Correctamente", "Generar Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the customer's default address (Predeterminado = 1) into the new header. It uses the
    ''' tablaPrincipalDest field rather than a parameter, which matches the destination table that
    ''' InsertarCabeceras receives here.
    ''' </summary>
    Private Sub ActualizarDomicilio()
        Dim dtdomicilio As New DataTable
        Try
            ' Column order matters, because the update reads the values by position: 0 is the
            ' address id, 1 the street, 2 the town, 3 the province name and 4 the postal code. The
            ' LEFT OUTER JOIN gives an empty province name when the address has none.
            cadenaSQL = " SELECT CliDomicilio.IDCliDomicilio, " & _
                        "       CliDomicilio.Direccion, " & _
                        vbTab & vbTab & "CliDomicilio.Poblacion,  " & _
                        vbTab & vbTab & "TipProvincia.DesTipProvincia,  " & _
                        vbTab & vbTab & "CliDomicilio.CP " & _
                        " FROM   " & _
                        vbTab & "   CliDomicilio INNER JOIN " & _
                        "       TipDomicilioCliente ON CliDomicilio.idTipDomicilioCliente = TipDomicilioCliente.idTipDomicilioCliente LEFT OUTER JOIN " & _
                        "       TipProvincia ON CliDomicilio.idTipProvincia = TipProvincia.idTipProvincia " & _
                        " WHERE        (CliDomicilio.Predeterminado = 1) AND" & _
                        "         (CliDomicilio.idCliente=" & idCliente & ")"

            dtdomicilio = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)

        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar domicilio facturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' An empty result skips the update; this covers both no default address and a select that
        ' threw a SqlException, since dtdomicilio is then still the empty table created above.
        ' When several addresses are marked default, only the first row is used.
        If dtdomicilio.Rows.Count > 0 Then
            Try
                ' Single quotes in the text values are doubled so they fit inside the SQL
                ' literals. The address id is written unquoted.
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                            " SET  IDCliDomicilio=" & dtdomicilio.Rows(0)(0) & ", " & _
                            "      Direccion='" & Replace(dtdomicilio.Rows(0)(1).ToString, "'", "''") & "', " & _
                            "      Poblacion='" & Replace(dtdomicilio.Rows(0)(2).ToString, "'", "''") & "', " & _
                            "      Provincia='" & Replace(dtdomicilio.Rows(0)(3).ToString, "'", "''") & "', " & _
                            "      CP='" & Replace(dtdomicilio.Rows(0)(4).ToString, "'", "''") & "' " & _
                            " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    Private Sub ActualizarDiaPago()
        Dim dtdiapago As New DataTable
        Try
            cadenaSQL = " SELECT idTipDiaPago " + _
                        " FROM CliAnexo " + _
                        " WHERE idCliente=" & idCliente & " "
            dtdiapago = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)

        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        If dtdiapago.Rows.Count > 0 Then
            If dtdiapago.Rows(0)(0).ToString <> "" Then
                Try
                    cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                                " SET  idTipDiaPago=" & dtdiapago.Rows(0)(0) & " " & _
                                " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                    NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)
                Catch ex As SqlException
                    MessageBox.Show(ex.Message, "Actualizar datos dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If

    End Sub

    Private Sub ActualizarBancoCliente(ByVal PidCabOri As Integer, ByVal tablaCabDestino As String)
        Dim oFinanciero As NEGFichas.Financiero
        Try
            oFinanciero = New NEGFichas.Financiero
            If tablaCabDestino.ToUpper = "PEDVENTA" Then
                cadenaSQL = " UPDATE " & tablaPrincipalDest & _
                            "  SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM CliBanco  WHERE idCliente= " & idCliente & ")" & _
                            "  WHERE idPEDVENTA =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)
            Else
                cadenaSQL = " UPDATE " & tablaPrincipalDest & _
                            "  SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM " & tablaPrincipalOri & "  WHERE id" & tablaPrincipalOri & "= " & PidCabOri & ")" & _
                            "  WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarBancoCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Copies one source line under header pidCabecera with INSERT ... SELECT and state 0. It then
    ''' records the line as inserted, moves its quantities and writes the follow-up record. Nothing
    ''' is written while InsertarCabeceraOk is False, so lines belonging to a header that was not
    ''' written are skipped.
    ''' </summary>
    Private Sub InsertarLineas(ByVal pidCabecera As Int32, ByVal pidLinOri As Int32, ByVal ptablaLinOri As String, ByVal ptablaCabDest As String, ByVal ptablaLinDest As String)
        Dim sinsert As String
        Try
            ' InsertarCabeceras sets this flag True after a header insert and False when no
            ' header is written or an exception is caught there.
            If InsertarCabeceraOk = True Then
                ' The new id is kept in idLineaNuevo. EAPedidoAlbaran and InsertarSeguimiento use
                ' it to find the line just inserted.
                idLineaNuevo = NegFichas.CalcularIdMaximo(ptablaLinDest, tipoAcceso.SqlServer)
                sinsert = "INSERT INTO " + ptablaLinDest + " (  " + _
                                "id" + ptablaLinDest + ", " + _
                                "id" + ptablaCabDest + ", " + _
                                " Orden, idMaterial, " + _
                                " DesLinea, Cantidad, PreUni, " + _
                                " idTipEstado" + tablaLinDest + " , " + _
                                " SubTotal, DescPor, DescEur, " + _
                                " idTipIva, IVAEuros, Total, " + _
                                " Observaciones , " + _
                                " NombreTarifa, SeguimientoPrecio )   " + _
                                " SELECT  " & idLineaNuevo & " , " & pidCabecera & ", " + _
                                " Orden, idMaterial, " + _
                                " DesLinea,Cantidad, PreUni," & _
                                        " 0, " + _
                                " Subtotal, DescPor, DescEur, " + _
                                " idTipIva, IvaEuros, Total, " + _
                                " Observaciones, " + _
                                " NombreTarifa, SeguimientoPrecio " + _
                                " FROM " & ptablaLinOri & " " + _
                                " WHERE id" & ptablaLinOri & "=" & pidLinOri & ""
                NegFichas.EjecutarSelect(sinsert, tipoAcceso.SqlServer)
                RegistroLineasInsertadas(pidLinOri)                 'Si se inserta todo correctamente se registra que se ha insertado esa linea.
                ' This call passes the idLinOri and tablaLinOri fields, which both inserters set
                ' to the same values as this method's arguments. It must run before
                ' InsertarSeguimiento, because it sets cantPrestamo.
                EAPedidoAlbaran(idLinOri, tablaLinOri, tablaLinDest)
                ' Actualizamos el seguimientoPrecio
                InsertarSeguimiento("PRESTAMO", idLinOri, idLineaNuevo, -1, cantPrestamo)

                Try

                Catch ex As SqlException
                    MessageBox.Show("LINEA NUMERO: " & pidLinOri & vbNewLine + ex.Message, "Actualizar Estado Lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            Else
                Exit Sub
            End If

        Catch sqlex As SqlException
            ' Only SqlException is caught here. Any other exception raised in this method goes to
            ' the calling inserter.
            MessageBox.Show("LINEA NUMERO: " & pidLinOri & vbNewLine + sqlex.Message, "Insertar lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EstadoCabecera(ByVal pTablaOrigen As String, pTablaOrigenLin As String, ByVal pidTablaOrigen As Integer, ByVal pTablaDestinoLin As String)
        Dim dtEstadoCab As New DataTable
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstadoCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the validated quantity of one source line onto the new destination line. The new line
    ''' gets Cantidad and CantPteServir equal to CantidadValida, with nothing served and its amounts
    ''' recalculated. The source line adds CantidadValida to its served quantity and recomputes how
    ''' much is still pending.
    ''' </summary>
    Private Sub EAPedidoAlbaran(ByVal pidLinOri As Integer, ByVal pTablaLinOri As String, ByVal pTablaLinDes As String)
        ' Cantidad total
        Dim CantidadOri As Double
        ' Cantidad validada
        Dim CantidadValida As Double = 0
        ' Cantidad Servida
        Dim CantServida As Double = 0
        ' Cantidad Pediente de servir
        Dim CantPteServir As Double = 0
        Dim descuento As Double = 0
        Dim precio As Double = 0
        Dim dtCantidad As New DataTable("CANTIDAD")
        Dim dtTabla As DataTable
        Dim filas() As DataRow
        ' Kept as text so the unquoted word NULL goes into the UPDATE when the grid row has no
        ' warehouse. A warehouse id replaces it when one is set.
        Dim idAlmacen As String = "NULL"
        Dim novedad As Integer
        Dim oFinanciero As NEGFichas.Financiero
        Dim dtDatosLinea As DataTable
        Dim oAlmacen As Almacen

        oFinanciero = New NEGFichas.Financiero
        oAlmacen = New Almacen
        dtDatosLinea = New DataTable
        Try
            dtCantidad = dtFilasSeleccionadas.Clone
            ' The grid row is found by line id. If no row matches, filas(0) throws and the outer
            ' catch reports it before any update is made.
            filas = dtFilasSeleccionadas.Select("id" & pTablaLinOri & "=" & pidLinOri & "")
            dtCantidad.ImportRow(filas(0))
            ' Stock is checked only when GestionStock returns True for the material and a
            ' warehouse is set. StockNegativo is passed through to that check.
            If oAlmacen.GestionStock(filas(0)("idMaterial")) Then
                If filas(0)("idAlmacen").ToString <> "" Then
                    idAlmacen = CInt(filas(0)("idAlmacen"))
                    oAlmacen.ComprobarAlmacenMaterial(idAlmacen, filas(0)("idMaterial"), StockNegativo)
                End If
            End If

            cadenaSQL = " SELECT Cantidad " + _
                        " FROM   " & pTablaLinOri & " " + _
                        " WHERE  (id" + pTablaLinOri + " = " & pidLinOri & ") "
            dtTabla = NegFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SqlServer)
            ' The line's total quantity comes from the database, while the served and validated
            ' quantities come from the grid row.
            CantidadOri = dtTabla.Rows(0)(0)
            ' An empty value in one of these grid columns is taken as zero and the others are
            ' still read. Any other conversion error shows the message and work goes on with
            ' the values read so far and zero for the rest.
            Try
                If filas(0)("CantidadValida").ToString <> "" Then CantidadValida = filas(0)("CantidadValida")
                If filas(0)("CantServida").ToString <> "" Then CantServida = filas(0)("CantServida")
                If filas(0)("CantPteServir").ToString <> "" Then CantPteServir = filas(0)("CantPteServir")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cantidades vacias", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            ' Example: CantidadOri 10, CantServida 3 and CantidadValida 4 give served 7, pending 3
            ' and state 1. With CantidadValida 7 the result is served 10, pending 0 and state 2.
            CantServida = CantServida + CantidadValida
            CantPteServir = CantidadOri - CantServida
            If CantPteServir <> 0 Then
                novedad = 1
            Else
                novedad = 2
            End If
            ' DescPor1 and PreUni are read without an empty check. A DBNull in either throws, and
            ' the outer catch stops this line's work before either UPDATE runs.
            descuento = filas(0)("DescPor1")
            precio = filas(0)("PreUni")
            ' Amounts are computed for CantidadValida only, not for the full line quantity. The
            ' SUBTOTAL, DESCEUROS and TOTALLINEA columns of the result feed the UPDATE below.
            dtDatosLinea = oFinanciero.CalcularLineaFinanciero(CantidadValida, precio, descuento, Financiero.Entidad.Cliente)
            ' vamos a guardar el valor de la cantidad que se pasa
            ' a la tabla ALBenta o PedVenta esta será la que añadimos

            cantPrestamo = CantidadValida
            ' Targets the new destination line through idLineaNuevo. Amounts are formatted with
            ' "#,##0.00" before being passed to FormatoSql.
            cadenaSQL = " UPDATE " & pTablaLinDes & _
                             "   SET Cantidad=" & NegFichas.FormatoSql(CantidadValida) & "," + _
                             "   CantServida=0 , " + _
                             " CantPteServir=" & NegFichas.FormatoSql(CantidadValida) + "," + _
                             "   SubTotal=" & NegFichas.FormatoSql(CDbl(dtDatosLinea.Rows(0)("SUBTOTAL")).ToString("#,##0.00")) + "," + _
                             "   DescEur=" & NegFichas.FormatoSql(CDbl(dtDatosLinea.Rows(0)("DESCEUROS")).ToString("#,##0.00")) + "," + _
                             "   Total=" & NegFichas.FormatoSql(CDbl(dtDatosLinea.Rows(0)("TOTALLINEA")).ToString("#,##0.00")) + "," + _
                             "   idAlmacen=" & idAlmacen & " " + _
                             " WHERE (ID" & pTablaLinDes & "=" & idLineaNuevo & " )"
            NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)

            ' Writes the served and pending quantities and the state chosen above back to the
            ' source line, found by its own id.
            cadenaSQL = " UPDATE " & pTablaLinOri & _
                            "   SET CantServida=" & NegFichas.FormatoSql(CantServida.ToString("#,##0.00")) + "," + _
                            "   CantPteServir=" & NegFichas.FormatoSql(CantPteServir.ToString("#,##0.00")) + "," + _
                            "   idtipEstado" + pTablaLinOri + "=" & novedad & " WHERE (ID" & pTablaLinOri & "=" & pidLinOri & " )"

            NegFichas.EjecutarSQL(cadenaSQL, tipoAcceso.SqlServer)
            ' Actualizar stock linea
            If pTablaLinDes.ToUpper = "ALVENTALIN" Then
                oAlmacen.ActualizarStockVentaLinea(idLineaNuevo)
            Else
                oAlmacen.ActualizarStockCompraLinea(idLineaNuevo)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPedidoAlbaran", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

End Class
