' Copies selected source document lines into new destination documents. The header table and line
' table names are passed to the constructor. Lines are grouped into either one destination
' document per source header or one per client. EjecutarProceso runs three steps in order: collect
' the lines, read the client and grouping value behind them, then fetch each client's lines and
' hand them one by one to the per-header or per-client inserter. Inserting a header sets the
' shared idCabeceraNuevo, idCliente and InsertarCabeceraOk, which the following line inserts and
' header updates read, so a header has to be inserted before its lines. Each copied line then gets
' the validated quantity, the source line's served and pending quantities and state are updated,
' stock is adjusted, and a tracking record is written with that quantity. Most errors are caught
' per step and shown in a message box rather than raised.
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The methods here pass results to each other by setting and reading fields (table names,
''' cadenaSQL, idCabeceraNuevo, idLinOri, idLineaNuevo, InsertarCabeceraOk) rather than by return
''' values, so the order in which they run decides what each one sees.
''' </summary>
Public Class PrestamoAlbaran
    Inherits DraviTia.FinancieroEA

    ''' <summary>
    ''' Client of the source header last inserted by InsertarCabeceras. The address, payment-day and
    ''' bank updates read it, so it is only meaningful right after that insert.
    ''' </summary>
    Dim idCliente As Integer
    ''' <summary>
    ''' Validated quantity of the last line handled by EAPedidoAlbaran, which InsertarLineas passes
    ''' on to InsertarSeguimiento. If EAPedidoAlbaran fails before setting it, the previous line's
    ''' value is used, or 0 for the first line.
    ''' </summary>
    Private cantPrestamo As Double = 0
    ''' <summary>
    ''' Stores the table names, the selected rows and the stock flag. tipoAgrupacion is not set
    ''' here, so each client's own grouping is used only if the inherited tipoAgrupacion is -1.
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, _
                   ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, _
                   ByVal ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, ByVal pStockNegativo As Boolean)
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

            StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the other constructor but also fixes tipoAgrupacion. Any value other than -1
    ''' replaces the per-client grouping for every client, and only 0 and 1 lead to inserts.
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, _
                  ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, _
                  ByVal ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, _
                  ByVal ptipoAgrupacion As Integer, ByVal pStockNegativo As Boolean)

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

            StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' The order matters: the query step reads cadenaidLineas, and the walk reads
    ''' dtRegistrosPorAgrupacion, so each must be filled before the step that uses it. Failures are
    ''' only shown, never returned, so a failed step leaves the next one working on whatever those
    ''' fields already hold.
    ''' </summary>
    Public Sub EjecutarProceso()
        RecorrerLineas()
        RegistrosPortipoAgrupacion()
        RecorrerRegistrosPortipoAgrupacion()


    End Sub

    ''' <summary>
    ''' Builds one row per client among the headers of the selected lines, together with that
    ''' client's grouping id from CliAnexo. GROUP BY collapses a client's many lines to one row. The
    ''' LEFT OUTER JOIN keeps clients with no CliAnexo row, giving a null grouping id.
    ''' cadenaidLineas goes verbatim into IN (...), so it must be a non-empty comma-separated id
    ''' list or the query fails.
    ''' </summary>
    Private Sub RegistrosPortipoAgrupacion()
        Try
            cadenaSQL = "SELECT CliAnexo.id" & tablaTipAgrupacionCli & ", Cliente.idCliente, Cliente.RazonSocial" _
            & " FROM " & tablaLinOri & " INNER JOIN " _
            & " " & tablaPrincipalOri & " ON " & tablaLinOri & ".id" & tablaPrincipalOri _
            & " = " & tablaPrincipalOri & ".id" & tablaPrincipalOri & " INNER JOIN " _
            & " Cliente ON " & tablaPrincipalOri & ".idCliente = Cliente.idCliente LEFT OUTER JOIN " _
            & " CliAnexo ON Cliente.idCliente =" _
            & " CliAnexo.idCliente WHERE     (" & tablaLinOri & ".id" & tablaLinOri & " IN (" & cadenaidLineas & "))" _
            & " GROUP BY CliAnexo.id" & tablaTipAgrupacionCli & ", Cliente.idCliente,Cliente.RazonSocial ORDER BY CliAnexo.id" & tablaTipAgrupacionCli & ""
            ' On failure the message is shown and dtRegistrosPorAgrupacion keeps its earlier
            ' value.
            dtRegistrosPorAgrupacion = NegFichas.EjecutarSelect(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' For each client, loads the client's selected lines joined to their headers and dispatches
    ''' every row to the inserter chosen by the grouping value. Any exception escaping an inserter
    ''' lands in the Catch below, which stops processing of all remaining clients.
    ''' </summary>
    Private Sub RecorrerRegistrosPortipoAgrupacion()
        Dim cadenaORberBy As String
        Dim dtLineas As New DataTable
        Dim indice As Integer
        Dim pos As Integer
        Dim nTipoAgrupacionCliente As Integer
        Try
            For indice = 0 To dtRegistrosPorAgrupacion.Rows.Count - 1
                ' A forced tipoAgrupacion wins; otherwise the client's own value is used.
                ' nTipoAgrupacionCliente is not reset per client, but a client with an empty value
                ' never reaches the Select Case because of the check below.
                If tipoAgrupacion <> -1 Then
                    nTipoAgrupacionCliente = tipoAgrupacion
                ElseIf dtRegistrosPorAgrupacion.Rows(indice)("id" & tablaTipAgrupacionCli).ToString <> "" Then
                    nTipoAgrupacionCliente = CInt(dtRegistrosPorAgrupacion.Rows(indice)("id" & tablaTipAgrupacionCli))
                End If
                ' ALVENTA sources are ordered by header date and then header id; others by header
                ' id only. In both cases the rows of one header end up adjacent, which
                ' InsertaPorPresupuesto relies on to detect a header change.
                If tablaPrincipalOri.ToUpper = "ALVENTA" Then
                    cadenaORberBy = " ORDER BY " & tablaPrincipalOri & ".Fecha, " & tablaPrincipalOri & ".id" & tablaPrincipalOri
                Else
                    cadenaORberBy = " ORDER BY " & tablaPrincipalOri & ".id" & tablaPrincipalOri & ""
                End If

                ' The result rows carry both header and line columns, including the id<header> and
                ' id<line> columns the inserters read by name. The client filter keeps each pass
                ' to a single client.
                cadenaSQL = " SELECT " & tablaPrincipalOri & ".*," & tablaLinOri & ".*  " _
                & " FROM  " & tablaLinOri & " INNER JOIN " _
                & " " & tablaPrincipalOri & " ON " & tablaLinOri & ".id" & tablaPrincipalOri _
                & " = " & tablaPrincipalOri & ".id" & tablaPrincipalOri & " " _
                & " WHERE (" & tablaLinOri & ".id" & tablaLinOri & " IN (" & cadenaidLineas & "))" _
                & " AND " _
                & " (" & tablaPrincipalOri & ".idCliente =" & dtRegistrosPorAgrupacion.Rows(indice)("idCliente") & ") "

                cadenaSQL = cadenaSQL & cadenaORberBy
                dtLineas = NegFichas.EjecutarSelect(cadenaSQL)
                ' Even with a forced tipoAgrupacion, a client without a grouping value in CliAnexo
                ' is skipped with a message and none of its lines are copied. Grouping values
                ' other than 0 and 1 copy nothing and show nothing.
                If dtRegistrosPorAgrupacion.Rows(indice)("id" & tablaTipAgrupacionCli).ToString <> "" Then
                    Select Case nTipoAgrupacionCliente
                        Case 0 ' POR PRESUPIESTO
                            ' Per budget: a new destination document is started each time the
                            ' source header changes between consecutive rows.
                            For pos = 0 To dtLineas.Rows.Count - 1
                                InsertaPorPresupuesto(pos, dtLineas)
                            Next

                        Case 1 ' POR CLIENTE
                            ' Per client: one destination document receives all of this client's
                            ' lines.
                            For pos = 0 To dtLineas.Rows.Count - 1
                                InsertarPorCliente(pos, dtLineas)
                            Next

                    End Select

                Else
                    MessageBox.Show("El Cliente : " & dtRegistrosPorAgrupacion.Rows(indice)("RazonSocial") & ", no tiene asignado una forma de agrupación", "Comprobar Agrupación Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            Next
            ' Drops the last character of the list filled through RegistroLineasInsertadas. The
            ' empty check is needed because Left with a length of -1 throws.
            If cadenaidLineasInsertadas <> "" Then
                cadenaidLineasInsertadas = Left(cadenaidLineasInsertadas, (cadenaidLineasInsertadas.Length) - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerRegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' When the header id differs from the previous row, the previous destination document is
    ''' closed first: its totals use the previous row index while idCabeceraNuevo still points at
    ''' it. Only then is a new header inserted, which overwrites idCabeceraNuevo. Example with
    ''' header ids 7, 7, 9: row 0 creates document A and its line, row 1 adds a line to A, row 2
    ''' closes A, creates B with its line, and, being the last row, closes B too.
    ''' </summary>
    Private Sub InsertaPorPresupuesto(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        Try
            ' idCabOri and idLinOri are shared fields that InsertarLineas and EAPedidoAlbaran
            ' read, so they must be set before any insert below.
            idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri)
            idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri)

            If pnFila > 0 Then
                If pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> idCabOri Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila - 1)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
                End If
            End If
            ' For a one-row table this block and the last-row block further down both run, so that
            ' document's totals are recalculated twice.
            If pnFila = 0 Then
                InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
                If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0) ' Para actualizar los totales de Factura
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
                End If
            ElseIf pnFila > 0 And pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> idCabOri Then
                InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            Else
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            End If
            ' The last row always closes the current document, whether or not it started that
            ' document.
            If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila) ' Para actualizar los totales de Factura
                EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertaPorPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Every row goes into the document created from the header of row 0, and the headers of later
    ''' rows are ignored. Totals are recalculated once, at the last row. There is no Try here, so an
    ''' exception ends processing of all remaining clients.
    ''' </summary>
    Private Sub InsertarPorCliente(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri)
        idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri)

        If pnFila = 0 Then
            InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
        Else
            InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
        End If
        If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
            RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0) ' Para actualizar los totales de Factura
            EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
        End If

    End Sub


    ''' <summary>
    ''' When Contador returns "ERROR" nothing is inserted and InsertarCabeceraOk is left False.
    ''' </summary>
    Private Sub InsertarCabeceras(ByVal pidCabOri As Integer, ByVal ptablaCabOri As String, ByVal ptablaCabDest As String)
        Dim dtCliente As New DataTable
        Dim cadenaSQLInsert As String
        ' Contador runs outside the Try, so an exception it raises reaches the caller instead of
        ' showing a message here.
        Dim NumOficial As String = Contador(ptablaCabDest)

        Try
            ' Reset first so that a rejected counter, a missing source header or an exception
            ' makes InsertarLineas skip lines until the next successful header insert.
            InsertarCabeceraOk = False
            If NumOficial <> "ERROR" Then
                cadenaSQL = "SELECT IDCLIENTE FROM " & ptablaCabOri & " WHERE id" & ptablaCabOri & "= " & pidCabOri & ""
                dtCliente = NegFichas.EjecutarSelect(cadenaSQL)
                ' No row means the source header id does not exist; nothing is inserted and the
                ' flag stays False.
                If dtCliente.Rows.Count > 0 Then
                    idCliente = dtCliente.Rows(0).Item(0)
                    'Cabecera
                    idCabeceraNuevo = NegFichas.CalcularIdMaximo(ptablaCabDest)

                    ' Amounts are copied from the source header and later replaced by
                    ' RecalcularTotal. The status is always 0. The date is sent as yyyyMMdd,
                    ' which the server reads the same under any day/month order.
                    cadenaSQLInsert = "INSERT INTO " & ptablaCabDest & _
                    " (  id" & ptablaCabDest & _
                    ", NumOficial, Fecha, " & _
                    "  idCliente, Nombre, RazonSocial, " & _
                    " idCnPago,idTipFormaPago,idTipEstado" & ptablaCabDest & ", " & _
                    " SubTotal, DescPor, DescEur, " & _
                    " BaseImponible, idTipIva, IvaEuros, " & _
                    " RecargEquivPor,RecargEquivEur, RecargFinanPor, " & _
                    " RecargFinanEur, Total, idCfgContador, " & _
                    " DescProPagoPor, DescProPagoEur " & _
                    " )    SELECT  " & idCabeceraNuevo & ", '" & NumOficial & "', '" & System.DateTime.Now.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', idCliente, Nombre, " & _
                    "RazonSocial, idCnPago, idTipFormaPago, " & _
                    " 0, " & _
                    " SubTotal, DescPor, DescEur, " & _
                    " BaseImponible, idTipIva, IvaEuros, " & _
                    "  RecargEquivPor, RecargEquivEur, RecargFinanPor, " & _
                    " RecargFinanEur, Total," & idCfgContador & ", " & _
                    " DescProPagoPor, DescProPagoEur" & _
                    "  FROM " & ptablaCabOri & "  WHERE id" & ptablaCabOri & "= " & pidCabOri & " "
                    ' The flag is set only after the insert has run. The follow-up updates below
                    ' come later, so an exception in them reaches the Catch, which sets the flag
                    ' back to False even though the header row already exists.
                    NegFichas.EjecutarSQL(cadenaSQLInsert)
                    InsertarCabeceraOk = True
                    ' Every destination except PRESUPUESTO gets a bank. ActualizarBancoCliente
                    ' writes to tablaPrincipalDest, which the callers also pass here as
                    ' ptablaCabDest.
                    If ptablaCabDest.ToUpper <> "PRESUPUESTO" Then
                        ActualizarBancoCliente(pidCabOri, ptablaCabDest)
                    End If

                    ' Only FAVENTA gets billing address, payment day and IRPF data. These read
                    ' idCliente and idCabeceraNuevo, which are set just above.
                    If ptablaCabDest.ToUpper = "FAVENTA" Then
                        ActualizarDomicilioFacturacion()
                        ActualizarDiaPago()
                        ActualizarDatosIRPF(idCabeceraNuevo, ptablaCabDest)
                    End If
                End If
            End If

        Catch ex As Exception
            InsertarCabeceraOk = False
            MessageBox.Show(ex.Message, "InsertarCabeceras", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    '''  inserta la informacion de las observaciones del documento
    ''' </summary>
    ''' <param name="pidCabecera">id de la cabecera de origen </param>
    ''' <param name="pidCabNuevo">ID de la cabecera destino</param>
    ''' <param name="ptablaPrincipalOri">Documento origen</param>
    ''' <param name="ptablaPrincipalDest">Documento destino</param>
    Private Sub InsertarAnexo(ByVal pidCabecera As Integer, ByVal pidCabNuevo As Integer, ByVal ptablaPrincipalOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, ByVal ptablaAnexoDest As String)
        Dim idAnexoNuevo As Integer
        Dim cadenaSQL As String
        Try

            ' Copies the Observaciones of the source header into a new annex row pointing at
            ' pidCabNuevo. The source table name is ptablaAnexoOri prefixed with Pre, and the
            ' success message appears after every run that does not throw.
            idAnexoNuevo = NegFichas.CalcularIdMaximo(ptablaAnexoDest)
            cadenaSQL = "INSERT INTO " & ptablaAnexoDest & " (  id" & ptablaAnexoDest & ", id" & ptablaPrincipalDest & ", " _
            & " Observaciones )" _
            & " VALUES (  SELECT  " & idAnexoNuevo & ", " & pidCabNuevo & ",  Observaciones " _
            & " FROM Pre" & ptablaAnexoOri & "  WHERE id" & ptablaPrincipalOri & "= " & pidCabecera & " )"
            NegFichas.EjecutarSQL(cadenaSQL)
            MessageBox.Show("Acción Realizada Correctamente", "Generar Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the client's default address with domicile type id 4 into the new destination header,
    ''' using only the first matching row.
    ''' </summary>
    Private Sub ActualizarDomicilioFacturacion()
        Dim dtTemporal As New DataTable
        Try
            cadenaSQL = " SELECT CliDomicilio.IDCliDomicilio, " & _
                       "       CliDomicilio.Direccion, " & _
                        "		CliDomicilio.Poblacion, " & _
                        " 		TipProvincia.DesTipProvincia, " & _
                        " 		CliDomicilio.CP " & _
                        " FROM  " & _
                        " 	   CliDomicilio INNER JOIN" & _
                        "        TipDomicilioCliente ON CliDomicilio.idTipDomicilioCliente = TipDomicilioCliente.idTipDomicilioCliente LEFT OUTER JOIN" & _
                        "        TipProvincia ON CliDomicilio.idTipProvincia = TipProvincia.idTipProvincia " & _
                        " WHERE " & _
                        "       (TipDomicilioCliente.idTipDomicilioCliente = 4) AND (CliDomicilio.Predeterminado = 1) AND " & _
                        "        (CliDomicilio.idCliente=" & idCliente & ")"

            dtTemporal = NegFichas.EjecutarSelect(cadenaSQL)
        Catch exC As SqlException
            MessageBox.Show(exC.Message, "Seleccionar domicilio facturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
        ' If the select failed, dtTemporal is still the empty table created above, so the update
        ' is skipped.
        If dtTemporal.Rows.Count > 0 Then
            Try
                ' Single quotes in the text values are doubled so that an apostrophe in a street
                ' or town name stays inside the SQL literal. The domicile id is written unquoted.
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                            " SET " & _
                            " IDCliDomicilio=" & dtTemporal.Rows(0)(0) & ", " & _
                            "      Direccion='" & Replace(dtTemporal.Rows(0)(1).ToString, "'", "''") & "', " & _
                            "      Poblacion='" & Replace(dtTemporal.Rows(0)(2).ToString, "'", "''") & "', " & _
                            "      Provincia='" & Replace(dtTemporal.Rows(0)(3).ToString, "'", "''") & "', " & _
                            "      CP='" & Replace(dtTemporal.Rows(0)(4).ToString, "'", "''") & "' " & _
                            " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try
        End If

    End Sub
    Private Sub ActualizarDiaPago()
        Dim dtDiaPago As New DataTable
        Try


            ' Only the client's first CliAnexo row is used. A null idTipDiaPago gives an empty
            ' ToString and leaves the header untouched.
            cadenaSQL = " SELECT idTipDiaPago " & _
                        " FROM CliAnexo " & _
                        " WHERE idCliente=" & idCliente & " "

            dtDiaPago = NegFichas.EjecutarSelect(cadenaSQL)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
        If dtDiaPago.Rows.Count > 0 Then
            If dtDiaPago.Rows(0)(0).ToString <> "" Then
                Try
                    cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                                " SET " & _
                                " idTipDiaPago=" & dtDiaPago.Rows(0)(0) & " " & _
                                " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                    NegFichas.EjecutarSQL(cadenaSQL)
                Catch ex As SqlException
                    MessageBox.Show(ex.Message, "Actualizar datos dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' For PEDVENTA the bank comes from CliBanco for the client; otherwise it is copied from the
    ''' source header. ISNULL only replaces a null column in an existing row, so a subquery with no
    ''' row still yields NULL. More than one CliBanco row for the client makes SQL Server raise an
    ''' error, which shows in the message box. The table updated is always tablaPrincipalDest;
    ''' tablaCabDestino only chooses the branch.
    ''' </summary>
    Private Sub ActualizarBancoCliente(ByVal PidCabOri As Integer, ByVal tablaCabDestino As String)

        Try
            Dim finan As New NEGFichas.Financiero
            If tablaCabDestino.ToUpper = "PEDVENTA" Then
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                            " SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM CliBanco " & _
                            " WHERE idCliente= " & idCliente & ") " & _
                            " WHERE idPEDVENTA =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL)
            Else
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                            " SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM " & tablaPrincipalOri & " " & _
                            " WHERE id" & tablaPrincipalOri & "= " & PidCabOri & ") " & _
                            " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarBancoCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Copies one source line under header pidCabecera with state 0, registers the source line id,
    ''' adjusts quantities and stock, and writes tracking. Only SqlException is caught; other
    ''' exceptions go to the calling inserter's handler.
    ''' </summary>
    Private Sub InsertarLineas(ByVal pidCabecera As Integer, ByVal pidLinOri As Integer, ByVal ptablaLinOri As String, _
                               ByVal ptablaCabDest As String, ByVal ptablaLinDest As String)
        Dim cadenaSQL As String
        Try
            ' Lines are skipped entirely unless the last header insert succeeded, so no line is
            ' attached to a header that was not created.
            If InsertarCabeceraOk Then

                idLineaNuevo = NegFichas.CalcularIdMaximo(ptablaLinDest) 'es igual que el Idlinea

                ' The copied Cantidad and amounts are provisional: EAPedidoAlbaran rewrites them
                ' for the validated quantity and finds the new line through idLineaNuevo, set just
                ' above.
                cadenaSQL = "INSERT INTO " & ptablaLinDest & " (  id" & ptablaLinDest & ", id" & ptablaCabDest & ",  " & _
                "Orden, idMaterial,  " & _
                "DesLinea, Cantidad, PreUni,  " & _
                "idTipEstado" & tablaLinDest & " ,  SubTotal, DescPor, DescEur,  " & _
                "idTipIva, IVAEuros, Total,  " & _
                "Observaciones ,  NombreTarifa, SeguimientoPrecio )    " & _
                "SELECT  " & idLineaNuevo & " , " & pidCabecera & ",  Orden, idMaterial, " & _
                " DesLinea,Cantidad, PreUni, 0, " & _
                " Subtotal, DescPor, DescEur,  idTipIva, IvaEuros, Total,  Observaciones, " & _
                " NombreTarifa, SeguimientoPrecio " & _
                " FROM " & ptablaLinOri & "  WHERE id" & ptablaLinOri & "=" & pidLinOri & ""


                NegFichas.EjecutarSelect(cadenaSQL)
                ' Registramos esa Linea en la tabla que materia que Sirve
                RegistroLineasInsertadas(pidLinOri)
                ' Aumentamos la cantentidad que pasa y sAcificamos porcentaje y Pts
                EAPedidoAlbaran(idLinOri, tablaLinOri, tablaLinDest)
                ' Must come after EAPedidoAlbaran, which sets cantPrestamo. That call uses the
                ' fields idLinOri and tablaLinOri rather than this method's parameters, and the
                ' callers set both to the same values.
                InsertarSeguimiento("ALBARAN", idLinOri, -1, idLineaNuevo, cantPrestamo)

                Try
                Catch ex As SqlException
                    MessageBox.Show("LINEA NUMERO: " & pidLinOri & vbNewLine & ex.Message, "Actualizar Estado Lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try


            End If

        Catch exl As SqlException
            MessageBox.Show("LINEA NUMERO: " & pidLinOri & vbNewLine & exl.Message, "Insertar lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub EstadoCabecera(ByVal pTablaOrigen As String, ByVal pTablaOrigenLin As String, ByVal pidTablaOrigen As Integer, ByVal pTablaDestinoLin As String)
        Dim dtldata As New DataTable

        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstadoCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Looks up the source line in dtFilasSeleccionadas, the table given to the constructor, rather
    ''' than in the per-client query result. If no row matches, FilaSeleccionada(0) throws and the
    ''' Catch shows the message with nothing updated.
    ''' </summary>
    Private Sub EAPedidoAlbaran(ByVal pidLinOri As Integer, ByVal pTablaLinOri As String, ByVal pTablaLinDes As String)
        Dim cantValida As Double
        Dim cantServidaOri As Double
        Dim cantPtServir As Double
        Dim cantidadOriginal As Double ' 12 , 0
        Dim dtCantOriginal As DataTable ' Para obtener la Cantidad Orginal
        Dim descuentMaterial As Double = 0
        Dim precioMaterial As Double = 0
        Dim datosImportesLineas As New DataTable
        Dim finan As New NEGFichas.Financiero
        Dim almacen As New NEGFichas.Almacen
        Dim defAlmacen As String = "NULL"

        ' VARIABLES DE CONTROL PARA ENTENDER EL CODIGO
        ' pTablaLinOri = Tabla origen, siempre será la linea 
        Dim FilaSeleccionada As DataRow()
        Dim dtFilasSeleccionada As New DataTable("CANTIDAD")

        Try
            dtFilasSeleccionada = dtFilasSeleccionadas.Clone

            FilaSeleccionada = dtFilasSeleccionadas.Select("id" & pTablaLinOri & "=" & pidLinOri & "")
            dtFilasSeleccionada.ImportRow(FilaSeleccionada(0))
            ' Only stock-managed materials whose selected row has a warehouse get one, checked
            ' with the StockNegativo flag from the constructor. Otherwise defAlmacen stays the
            ' text NULL and is written to the line as SQL NULL.
            If almacen.GestionStock(CInt(FilaSeleccionada(0)("idMaterial"))) Then
                If FilaSeleccionada(0)("idAlmacen").ToString <> "" Then
                    defAlmacen = CInt(FilaSeleccionada(0)("idAlmacen"))
                    almacen.ComprobarAlmacenMaterial(defAlmacen, CInt(FilaSeleccionada(0)("idMaterial")), StockNegativo)
                End If
            End If

            ' The original quantity is read again from the source line in the database, not taken
            ' from the selected row. A missing row makes Rows(0) throw.
            cadenaSQL = " SELECT Cantidad " & _
                            " FROM   " & pTablaLinOri & "  WHERE " & _
                            " (id" & pTablaLinOri & " = " & pidLinOri & ") "
            dtCantOriginal = NegFichas.EjecutarSelect(cadenaSQL) ' Cogemos la cantidad original de la linea
            cantidadOriginal = CDbl(dtCantOriginal.Rows(0)(0))
            ' An empty column is taken as 0 and the others are still read, so the served quantity
            ' already on the source line is kept.
            Try ' si hay cantidades validas , sinó las ha validad
                If FilaSeleccionada(0)("CantidadValida").ToString <> "" Then cantValida = CDbl(FilaSeleccionada(0)("CantidadValida"))
                If FilaSeleccionada(0)("CantServida").ToString <> "" Then cantServidaOri = CDbl(FilaSeleccionada(0)("CantServida"))
                If FilaSeleccionada(0)("CantPteServir").ToString <> "" Then cantPtServir = CDbl(FilaSeleccionada(0)("CantPteServir"))
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cantidades vacias", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            ' Served equals earlier served plus validated, and pending equals original minus
            ' served. Example: original 12, already served 5, validated 4 gives served 9, pending
            ' 3, state 1. Validated 7 gives served 12, pending 0, state 2.
            cantServidaOri = cantServidaOri + cantValida ' Actualizamos la cantidad servida
            cantPtServir = cantidadOriginal - cantServidaOri
            Dim estadoLinea As Integer
            ' Any nonzero pending gives state 1, including a negative one when more is served than
            ' the original quantity.
            If cantPtServir <> 0 Then
                estadoLinea = 1 'Servido parcialmente
            Else
                estadoLinea = 2 'Servido totalmente
            End If

            ' The discount comes from DescPor1 of the selected row, not from the DescPor copied
            ' into the new line. A null value here makes CDbl throw, and the whole update is
            ' stopped.
            descuentMaterial = CDbl(FilaSeleccionada(0)("DescPor1"))
            precioMaterial = CDbl(FilaSeleccionada(0)("PreUni"))
            ' le pasamos la cantidad copiada, el descuento y el precio 
            datosImportesLineas = finan.CalcularLineaFinanciero(cantValida, precioMaterial, descuentMaterial)

            ' Actualizamos las cantidades y estados , Recordad q TablaLinOri es la LinApunte y en Conversion es la linpedVenta
            cadenaSQL = " UPDATE " & pTablaLinDes & _
                        "   SET Cantidad=" & NegFichas.FormatoSql(cantValida) & "," & _
                        "   SubTotal=" & NegFichas.FormatoSql(CDbl(datosImportesLineas.Rows(0)("SUBTOTAL")).ToString("#,##0.00")) & "," & _
                        "   DescEur=" & NegFichas.FormatoSql(CDbl(datosImportesLineas.Rows(0)("DESCEUROS")).ToString("#,##0.00")) & "," & _
                        "   Total=" & NegFichas.FormatoSql(CDbl(datosImportesLineas.Rows(0)("TOTALLINEA")).ToString("#,##0.00")) & "," & _
                        "   idAlmacen=" & defAlmacen & "," & _
                        "   idTipEstadoStock=0 " & _
                        " WHERE (ID" & pTablaLinDes & "=" & idLineaNuevo & " )"
            ' Replaces the new line's copied quantity, subtotal, discount and total with the
            ' values for the validated quantity, and sets idTipEstadoStock to 0.
            NegFichas.EjecutarSQL(cadenaSQL)
            cantPrestamo = cantValida ' Almacenamoas la cantValida para dejar en la tabla
            ' seguimiento
            cadenaSQL = " UPDATE " & pTablaLinOri & _
                            "   SET CantServida=" & NegFichas.FormatoSql(cantServidaOri.ToString("#,##0.00")) & "," & _
                            "   CantPteServir=" & NegFichas.FormatoSql(cantPtServir.ToString("#,##0.00")) & "," & _
                            "   idtipEstado" & pTablaLinOri & "=" & estadoLinea & _
                            " WHERE (ID" & pTablaLinOri & "=" & pidLinOri & " )"
            ' The source line's served and pending totals and state are written only after the
            ' destination line is updated. An error in between leaves the destination line changed
            ' and the source line as it was.
            NegFichas.EjecutarSQL(cadenaSQL)

            ' ALVENTALIN destinations use the sale stock update and every other destination the
            ' purchase one. Both run after the line already holds its final quantity and
            ' warehouse.
            If pTablaLinDes.ToUpper = "ALVENTALIN" Then
                almacen.ActualizarStockVentaLinea(idLineaNuevo)
            Else
                almacen.ActualizarStockCompraLinea(idLineaNuevo)
            End If
            ' En este apartado descontamos las Unidades que nos hemos llevado de prestamo, situando al 
            ' original, si fuera el caso que hay nos llevado todas las unidades se dara como servido el 100,00 %

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPedidoAlbaran", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


End Class
