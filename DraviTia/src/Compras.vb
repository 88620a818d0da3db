' Copies selected supplier-document lines into new destination documents. Every statement runs
' through NegFichas on the Origen connection. EjecutarProceso runs three steps in order.
' RecorrerLineas comes first. A query then lists the suppliers that own the selected lines, with
' their grouping id. A loop finally fetches each supplier's lines and hands them row by row to
' InsertaPorPresupuesto, one new document per source header, or InsertarPorCliente, one new
' document per supplier. Both routines feed InsertarCabeceras and InsertarLineas and share state
' through idCabOri, idLinOri, idCabeceraNuevo and InsertarCabeceraOk. Errors are mostly shown in
' message boxes, and the run carries on.
Imports NEGGeneral
Imports System.Data.SqlClient
Imports NEGFichas.NegFichas

''' <summary>
''' The constructors set the table names, so every statement is built by concatenating them. The
''' joins assume each line table has a column named id plus its header table's name, and each table
''' a key named id plus its own name.
''' </summary>
Public Class Compras
	Inherits FinancieroEA

    ''' <summary>
    ''' Holds the idProveedor of the source header last copied by InsertarCabeceras.
    ''' ActualizarDiaPago and ActualizarDomicilioFacturacion filter by it.
    ''' </summary>
    Private idCliente As Integer


    ''' <summary>
    ''' Modulo Compras
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, _
                    ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, _
                    ByVal pidCfgCampoDest As Integer, ByVal pFecha As date, ByVal pStockNegativo As Boolean)

        ' This overload leaves tipoAgrupacion untouched, so the grouping used later depends on the
        ' value it already holds. The other overload sets it.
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
            fecha = pFecha
            StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Modulo Compras
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, _
                    ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, ByVal pdtFilaseleccionadas As DataTable, _
                    ByVal pidCfgCampoDest As Integer, ByVal ptipoAgrupacion As Integer, ByVal pFecha As date, ByVal pStockNegativo As Boolean)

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

            ' A value other than -1 forces that grouping on every supplier. With -1, each
            ' supplier's own grouping id from ProAnexo applies.
            tipoAgrupacion = ptipoAgrupacion
            fecha = pFecha
            StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Both later steps put cadenaidLineas inside an IN (...) list, so it must
    ''' hold the selected line ids before they run. The loop reads dtRegistrosPorAgrupacion, which
    ''' the middle step fills.
    ''' </summary>
    Public Sub EjecutarProceso()
        RecorrerLineas()
        RegistrosPortipoAgrupacion()
        RecorrerRegistrosPortipoAgrupacion()

    End Sub

    Private Sub RegistrosPortipoAgrupacion()

        ' Yields one row per supplier whose headers own any selected line. The LEFT OUTER JOIN
        ' keeps suppliers with no ProAnexo row and gives them a null grouping id, which the loop
        ' reports instead of processing. If the query throws, dtRegistrosPorAgrupacion keeps
        ' whatever it held before.
        Try
            'Ordenacion por cliente
            cadenaSQL = "SELECT ProAnexo.id" & tablaTipAgrupacionCli & ", Proveedor.idProveedor, " & _
                        "Proveedor.RazonSocial " & _
                        "FROM " & tablaLinOri & " INNER JOIN  " & tablaPrincipalOri & " ON " & _
                        tablaLinOri & ".id" & tablaPrincipalOri & " = " & tablaPrincipalOri & ".id" & tablaPrincipalOri & _
                        " INNER JOIN  Proveedor ON " & tablaPrincipalOri & ".idProveedor = Proveedor.idProveedor " & _
                        "LEFT OUTER JOIN  ProAnexo ON Proveedor.idProveedor = ProAnexo.idProveedor " & _
                        "WHERE     (" & tablaLinOri & ".id" & tablaLinOri & " IN (" & cadenaidLineas & "))" & _
                        " GROUP BY ProAnexo.id" & tablaTipAgrupacionCli & ", Proveedor.idProveedor,Proveedor.RazonSocial" & _
                        " ORDER BY ProAnexo.id" & tablaTipAgrupacionCli & ""

            dtRegistrosPorAgrupacion = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub RecorrerRegistrosPortipoAgrupacion()
        Dim cadObtenerUltimo As String
        Dim nifil, ncolum, tipoagrupadoAux As Integer
        Dim dtDatos As New DataTable
        Try
            'Recorremos los presupuestos asignado a cada cliente, segun el tipo de agrupacion Asignado en su ficha
            For nifil = 0 To dtRegistrosPorAgrupacion.Rows.Count - 1

                ' A forced tipoAgrupacion overrides the supplier's own. When it is -1 and the
                ' supplier has none, tipoagrupadoAux keeps the previous row's value, but such a
                ' row is then skipped by the empty-grouping check below.
                If tipoAgrupacion <> -1 Then
                    tipoagrupadoAux = tipoAgrupacion
                ElseIf dtRegistrosPorAgrupacion.Rows(nifil)("id" & tablaTipAgrupacionCli).ToString <> "" Then
                    tipoagrupadoAux = dtRegistrosPorAgrupacion.Rows(nifil)("id" & tablaTipAgrupacionCli)
                End If

                'Establecemos el orden
                If tablaPrincipalOri.ToUpper = "ALCOMPRACAB" Then
                    cadObtenerUltimo = " ORDER BY " & tablaPrincipalOri & ".Fecha, " & tablaPrincipalOri & ".id" & tablaPrincipalOri
                Else
                    cadObtenerUltimo = " ORDER BY " & tablaPrincipalOri & ".id" & tablaPrincipalOri & ""
                End If

                ' Fetches every header and line column for this supplier's selected lines. The
                ' supplier id is concatenated as a bare number.
                cadenaSQL = " SELECT " & tablaPrincipalOri & ".*," & tablaLinOri & ".*  " & _
                                " FROM  " & tablaLinOri & " INNER JOIN " & " " & tablaPrincipalOri & " ON " & tablaLinOri & ".id" & tablaPrincipalOri & " = " & _
                                tablaPrincipalOri & ".id" & tablaPrincipalOri & " " & " WHERE (" & tablaLinOri & ".id" & tablaLinOri & _
                                " IN (" & cadenaidLineas & ")) AND " & " (" & tablaPrincipalOri & ".idProveedor =" & _
                                dtRegistrosPorAgrupacion.Rows(nifil)("idProveedor") & ") "

                'Añadimos el orden
                cadenaSQL = cadenaSQL & cadObtenerUltimo

                dtDatos = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)

                ' A supplier with no grouping id is only reported, even when tipoAgrupacion forces
                ' one, and none of its lines are copied.
                If dtRegistrosPorAgrupacion.Rows(nifil)("id" & tablaTipAgrupacionCli).ToString <> "" Then
                    'Insertamos cabeceras y lineas segun el tipo de Agrupacion
                    Select Case tipoagrupadoAux
                        ' Grouping 0 makes one new document per source header, and 1 makes one
                        ' document for all of this supplier's rows. Any other value copies
                        ' nothing.
                        Case 0
                            For ncolum = 0 To dtDatos.Rows.Count - 1
                                InsertaPorPresupuesto(ncolum, dtDatos)
                            Next
                        Case 1
                            For ncolum = 0 To dtDatos.Rows.Count - 1
                                InsertarPorCliente(ncolum, dtDatos)
                            Next
                    End Select

                Else
                    MessageBox.Show("El Cliente : " & dtRegistrosPorAgrupacion.Rows(nifil)("RazonSocial") & ", no tiene asignado una forma de agrupación", "Comprobar Agrupación Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Next

            ' Drops the final character of the accumulated id list. The guard avoids a negative
            ' length when nothing was added.
            If cadenaidLineasInsertadas <> "" Then
                cadenaidLineasInsertadas = Left(cadenaidLineasInsertadas, cadenaidLineasInsertadas.Length - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerRegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Called once per row, with pnFila rising over one supplier's rows. A new document starts
    ''' whenever the source header id differs from the previous row's. Example with headers A, A, B:
    ''' row 0 writes a header and a line, and row 1 adds a line. At row 2, A's document is
    ''' recalculated and closed, then B's header and line are written. As the last row, row 2 also
    ''' closes B's document.
    ''' </summary>
    Private Sub InsertaPorPresupuesto(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        Try
            idCabOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri)
            idLinOri = pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri)

            ' A change of source header closes the previous new document before InsertarCabeceras
            ' overwrites idCabeceraNuevo; after that its totals can no longer be recalculated.
            ' Only a document whose header was written is closed: after a failed header
            ' idCabeceraNuevo still names the document before it, and the source made nothing.
            If pnFila > 0 And InsertarCabeceraOk Then
                If pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> idCabOri Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila - 1)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, CInt(pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri)), tablaLinDest)
                End If
            End If

            ' Row 0 always opens a document, and reading row pnFila - 1 here would be out of
            ' range.
            If pnFila = 0 Then
                InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)

                If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 And InsertarCabeceraOk Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
                End If
            ElseIf pnFila > 0 And pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> idCabOri Then
                InsertarCabeceras(idCabOri, tablaPrincipalOri, tablaPrincipalDest)
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            Else
                ' Same source header as the previous row, so the line joins the document still
                ' named by idCabeceraNuevo.
                InsertarLineas(idCabeceraNuevo, idLinOri, tablaLinOri, tablaPrincipalDest, tablaLinDest)
            End If

            ' The last row closes its own document, since no later row will reach the
            ' change-of-header branch.
            If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 And InsertarCabeceraOk Then
                RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, pnFila)
                EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertaPorPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only row 0 writes a header, so every row of the supplier goes into that one document
    ''' whatever its source header. Each source header is passed to EstadoCabecera once, on its last
    ''' row, found by looking ahead. Totals are recalculated once, at the end. Example with A, A, B:
    ''' row 1 sees B next and closes A, and row 2 recalculates and closes B. With no Try here, an
    ''' exception ends the whole supplier loop in RecorrerRegistrosPortipoAgrupacion.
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

        ' With no header written nothing is closed, as in InsertaPorPresupuesto.
        If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
            If InsertarCabeceraOk Then RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0)
            If InsertarCabeceraOk Then EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
        ElseIf CInt(pdtFilasSeleccionadas.Rows(pnFila + 1)("id" & tablaPrincipalOri)) <> idCabOri Then
            If InsertarCabeceraOk Then EstadoCabecera(tablaPrincipalOri, tablaLinOri, idCabOri, tablaLinDest)
        End If

    End Sub

    ''' <summary>
    ''' Sets idCabeceraNuevo to the id CalcularIdMaximo returns. It then copies the source header's
    ''' supplier and amount columns into a new row of ptablaCabDest, with a fresh official number,
    ''' the process date, state column 0 and idCfgContador.
    ''' </summary>
    Private Sub InsertarCabeceras(ByVal pidCabOri As Integer, ByVal ptablaCabOri As String, ByVal ptablaCabDest As String)
        Dim actualizarTotales As Boolean = True
        Dim dtEmpresaDatos As New DataTable
        Dim cadenaInsertar, vNumOficial As String
        ' Contador runs outside the Try, so its exceptions reach the caller. The "ERROR" result
        ' skips the insert, leaves idCabeceraNuevo unchanged and InsertarCabeceraOk False.
        InsertarCabeceraOk = False
        vNumOficial = Contador(ptablaCabDest)
        Try
            If vNumOficial <> "ERROR" Then

                'Obtenemos los datos del presupuesto que se va a descargar
                cadenaSQL = "SELECT idProveedor FROM " & ptablaCabOri & " WHERE id" & ptablaCabOri & "= " & pidCabOri & ""
                dtEmpresaDatos = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)

                ' If the source header is not found, nothing is written and InsertarCabeceraOk
                ' stays False.
                If dtEmpresaDatos.Rows.Count > 0 Then

                    ' Kept in idCliente for the payment-day lookup and the billing-address lookup,
                    ' which filter by it.
                    idCliente = dtEmpresaDatos.Rows(0)(0)

                    ' The key is taken before the insert and reused by every follow-up update, by
                    ' InsertarLineas and by the total recalculation. Anything that changes it in
                    ' between would send lines to another document.
                    idCabeceraNuevo = NegFichas.CalcularIdMaximo(ptablaCabDest, NEGGeneral.General.tipoAcceso.Origen)

                    'Insertamos los datos de la cabecera del presupuesto
                    cadenaInsertar = "INSERT INTO " & ptablaCabDest & " ( " & _
                        " id" & ptablaCabDest & ", NumOficial, Fecha, " & _
                        "  idProveedor, Nombre, RazonSocial, " & _
                        " idCnPago,idTipFormaPago,idTipEstado" & ptablaCabDest & ", "

                    ' The date goes in as yyyyMMdd under the invariant culture, a literal SQL
                    ' Server reads the same way whatever its language setting. vNumOficial is
                    ' quoted as a string.
                    cadenaInsertar = cadenaInsertar & " SubTotal, DescPor, DescEur, " & _
                        " BaseImponible, idTipIva, IvaEuros, " & _
                        " RecargEquivPor,RecargEquivEur, RecargFinanPor, " & _
                        " RecargFinanEur, Total, idCfgContador, " & _
                        " DescProPagoPor, DescProPagoEur " & _
                        " ) " & _
                    "   SELECT  " & idCabeceraNuevo & ", " & _
                    "'" & vNumOficial & "', '" & fecha.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "idProveedor, Nombre, RazonSocial, idCnPago, idTipFormaPago, " & _
                    " 0, " & _
                    " SubTotal, DescPor, DescEur, " & _
                    " BaseImponible, idTipIva, IvaEuros,  " & _
                    " RecargEquivPor, RecargEquivEur, RecargFinanPor, " & _
                    " RecargFinanEur, Total," & idCfgContador & ", " & _
                    " DescProPagoPor, DescProPagoEur " & _
                    " FROM " & ptablaCabOri & "" & _
                    "  WHERE id" & ptablaCabOri & "= " & pidCabOri & " "
                    NegFichas.EjecutarSQL(cadenaInsertar, NEGGeneral.General.tipoAcceso.Origen)
                    ' Set before the follow-up updates run. An exception in any of them still
                    ' reaches the catch below, which clears the flag again.
                    InsertarCabeceraOk = True

                    ActualizarTipoProveedor()
                    ' Only FACOMPRA destinations get invoice type, payment day and IRPF data.
                    ' Other tables keep just the copied columns plus idTipProveedor.
                    If ptablaCabDest.ToUpper = "FACOMPRA" Then
                        ActualizarTipFactura()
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
    ''' Copies Observaciones from the table named Pre plus ptablaAnexoOri, for the source header,
    ''' into a new annex row. The row is keyed by the id CalcularIdMaximo returns and linked to
    ''' pidCabNuevo. A success message follows.
    ''' </summary>
    Private Sub InsertarAnexo(ByVal pidCabecera As Integer, ByVal pidCabNuevo As Integer, ByVal ptablaPrincipalOri As String, ByVal ptablaAnexoOri As String, _
                               ByVal ptablaPrincipalDest As String, ByVal ptablaAnexoDest As String)
        Dim id As Integer
        Dim cadena As String

        Try
            id = NegFichas.CalcularIdMaximo(ptablaAnexoDest, NEGGeneral.General.tipoAcceso.Origen)

            cadena = "INSERT INTO " & ptablaAnexoDest & " ( " & _
                      " id" & ptablaAnexoDest & ", id" & ptablaPrincipalDest & ", " & _
                      " Observaciones )" & _
                      " VALUES ( " & _
                      " SELECT  " & id & ", " & pidCabNuevo & ", " & _
                      " Observaciones  FROM Pre" & ptablaAnexoOri & "" & _
                      "  WHERE id" & ptablaPrincipalOri & "= " & pidCabecera & " )"

            NegFichas.EjecutarSQL(cadena, NEGGeneral.General.tipoAcceso.Origen)
            MessageBox.Show("Acción Realizada Correctamente", "Generar Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the default address (Predeterminado = 1) of domicilio type id 4 for idCliente onto
    ''' the new header. If several rows match, only the first is used.
    ''' </summary>
    Private Sub ActualizarDomicilioFacturacion()
        Dim dtDomiciliofact As New DataTable

        'Seleccionamos el domicilio de facturacion del proveedor
        Try
            cadenaSQL = " SELECT CliDomicilio.IDCliDomicilio,        CliDomicilio.Direccion, " & vbTab & vbTab & _
                            "CliDomicilio.Poblacion,  " & vbTab & vbTab & _
                            "TipProvincia.DesTipProvincia,  " & vbTab & vbTab & _
                            "CliDomicilio.CP  FROM   " & vbTab & "   CliDomicilio INNER JOIN        TipDomicilioCliente ON " & _
                            "CliDomicilio.idTipDomicilioCliente = TipDomicilioCliente.idTipDomicilioCliente " & _
                            "LEFT OUTER JOIN        TipProvincia ON CliDomicilio.idTipProvincia = TipProvincia.idTipProvincia  " & _
                            "WHERE        (TipDomicilioCliente.idTipDomicilioCliente = 4) AND " & _
                            "(CliDomicilio.Predeterminado = 1) AND         (CliDomicilio.idCliente=" & idCliente & ")"

            ' Only SqlException is caught. On one, dtDomiciliofact stays the empty table created
            ' above, so the update below is skipped.
            dtDomiciliofact = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar domicilio facturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        'Actualizamos el domicilio de facturacion
        If dtDomiciliofact.Rows.Count > 0 Then
            Try
                ' Text values have single quotes doubled, so a quote inside an address does not
                ' end the SQL literal. IDCliDomicilio goes in as a number.
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                           " SET  IDCliDomicilio=" & dtDomiciliofact.Rows(0)(0) & ", " & _
                            "      Direccion='" & dtDomiciliofact.Rows(0)(1).ToString.Replace("'", "''") & "', " & _
                            "      Poblacion='" & dtDomiciliofact.Rows(0)(2).ToString.Replace("'", "''") & "', " & _
                            "      Provincia='" & dtDomiciliofact.Rows(0)(3).ToString.Replace("'", "''") & "', " & _
                            "      CP='" & dtDomiciliofact.Rows(0)(4).ToString.Replace("'", "''") & "' " & _
                            " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub ActualizarTipoProveedor()
        Dim dtTipProveedor As New DataTable
        ' Reads idTipProveedor from the source header idCabOri, which the caller set just before
        ' InsertarCabeceras. This query sits outside the Try, so its errors reach the handler in
        ' InsertarCabeceras.
        cadenaSQL = " SELECT idTipProveedor FROM   " & tablaPrincipalOri & "  WHERE  " & _
                    "(id" & tablaPrincipalOri & " = " & idCabOri & ")"
        dtTipProveedor = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)

        If dtTipProveedor.Rows.Count > 0 Then

            Try
                cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                           " SET  idTipProveedor=" & dtTipProveedor.Rows(0)(0) & " " & _
                            " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub ActualizarTipFactura()
        Try
            ' Every FACOMPRA header created here gets idTipFactura 0.
            cadenaSQL = " UPDATE " & tablaPrincipalDest & "  SET  idTipFactura=0" & "  WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
            NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ActualizarDiaPago()
        Dim dtDiasPago As New DataTable

        'Seleccionamos el dia de pago del proveedor
        Try
            ' idCliente holds a supplier id here and is matched against ProAnexo.idProveedor.
            cadenaSQL = " SELECT idTipDiaPago " & " FROM ProAnexo " & " WHERE idProveedor=" & idCliente & " "
            dtDiasPago = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        'Actualizamos el dia de pago
        If dtDiasPago.Rows.Count > 0 Then
            ' A null idTipDiaPago becomes an empty string through ToString, so a supplier without
            ' a payment day leaves the header unchanged.
            If dtDiasPago.Rows(0)(0).ToString <> "" Then
                Try
                    cadenaSQL = " UPDATE " & tablaPrincipalDest & " " & _
                               " SET  idTipDiaPago=" & dtDiasPago.Rows(0)(0) & " " & _
                                " WHERE id" & tablaPrincipalDest & " =" & idCabeceraNuevo & " "
                    NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Origen)
                Catch ex As SqlException
                    MessageBox.Show(ex.Message, "Actualizar datos dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub

End Class
