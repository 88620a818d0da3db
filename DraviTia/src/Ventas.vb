' Turns a set of picked source document lines into new destination documents, working one customer
' at a time. EjecutarProceso drives the run. It builds the id list of the picked lines, then
' queries one row per customer together with that customer's grouping type. For each customer it
' loads the picked lines with their headers and passes each row to InsertaPorPresupuesto, which
' makes one new header per source header, or to InsertarPorCliente, which puts all of the
' customer's lines under one header. InsertarCabeceras sets the shared fields idCabeceraNuevo,
' idCliente and InsertarCabeceraOk, and the line inserts and Actualizar* updates that follow read
' them, so those calls must come after the header they belong to. Table names are kept as strings
' and spliced into SQL, with key columns named "id" plus the table name.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports NEGGeneral

Public Class Ventas
    Inherits FinancieroEA
    ''' <summary>
    ''' Customer of the source header read by the latest InsertarCabeceras. The billing address,
    ''' payment day and default bank updates filter on it, so it always refers to the header just
    ''' created.
    ''' </summary>
    Private idCliente As Integer
    ''' <summary>
    ''' Does not set tipoAgrupacion. The loop falls back to each customer's stored grouping id only
    ''' when tipoAgrupacion is -1.
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, _
                   ByVal ptablaPrincipalDest As String, ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, _
                   ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, ByVal pStockNegativo As Boolean)
        Try
            Me.tablaPrincipalOri = ptablaPrincipalOri
            Me.tablaLinOri = ptablaLinOri
            Me.tablaAnexoOri = ptablaAnexoOri
            Me.tablaPrincipalDest = ptablaPrincipalDest
            Me.tablaLinDest = ptablaLinDest
            Me.tablaAnexoDest = ptablaAnexoDest
            Me.tablaTipAgrupacionCli = ptablaTipAgrupacionCli
            Me.dtFilasSeleccionadas = pdtFilaseleccionadas
            Me.idCfgCampoDest = pidCfgCampoDest
            Me.StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the other constructor but also takes ptipoAgrupacion. Any value other than -1
    ''' overrides every customer's stored grouping, so all customers are processed the same way.
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaLinOri As String, ByVal ptablaAnexoOri As String, _
                   ByVal ptablaPrincipalDest As String, ByVal ptablaLinDest As String, ByVal ptablaAnexoDest As String, ByVal ptablaTipAgrupacionCli As String, _
                   ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer, ByVal ptipoAgrupacion As Integer, ByVal pStockNegativo As Boolean)
        Try
            Me.tablaPrincipalOri = ptablaPrincipalOri
            Me.tablaLinOri = ptablaLinOri
            Me.tablaAnexoOri = ptablaAnexoOri
            Me.tablaPrincipalDest = ptablaPrincipalDest
            Me.tablaLinDest = ptablaLinDest
            Me.tablaAnexoDest = ptablaAnexoDest
            Me.tablaTipAgrupacionCli = ptablaTipAgrupacionCli
            Me.dtFilasSeleccionadas = pdtFilaseleccionadas
            Me.idCfgCampoDest = pidCfgCampoDest
            Me.tipoAgrupacion = ptipoAgrupacion
            Me.StockNegativo = pStockNegativo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters. Both later queries put cadenaidLineas inside an IN list, so
    ''' RecorrerLineas must run first. RegistrosPortipoAgrupacion must also fill
    ''' dtRegistrosPorAgrupacion before the loop reads it.
    ''' </summary>
    Public Sub EjecutarProceso()
        Me.RecorrerLineas() ' id lienea asignarlos a la variable cadenaidLineas
        Me.RegistrosPortipoAgrupacion()
        Me.RecorrerRegistrosPortipoAgrupacion()
    End Sub
    Private Sub RegistrosPortipoAgrupacion()
        Try
            ' Returns one row per customer among the owners of the picked lines, with the grouping
            ' id from CliAnexo. GROUP BY collapses the many lines of one customer into a single
            ' row. The LEFT OUTER JOIN keeps customers that have no CliAnexo row, with a NULL
            ' grouping id, so the loop can report them instead of silently dropping them.
            cadenaSQL = "SELECT CliAnexo.id" & Me.tablaTipAgrupacionCli & ", Cliente.idCliente, Cliente.RazonSocial FROM " + Me.tablaLinOri + " INNER JOIN  " + Me.tablaPrincipalOri + " " + _
                         "ON " + Me.tablaLinOri + ".id" + Me.tablaPrincipalOri + " = " + Me.tablaPrincipalOri + ".id" + Me.tablaPrincipalOri + " INNER JOIN  Cliente ON " + Me.tablaPrincipalOri + ".idCliente = Cliente.idCliente LEFT OUTER JOIN  " + _
                         "CliAnexo ON Cliente.idCliente = CliAnexo.idCliente " + _
                         "WHERE     (" + Me.tablaLinOri + ".id" + Me.tablaLinOri + " IN (" + cadenaidLineas + ")) " + _
                         "GROUP BY CliAnexo.id" & Me.tablaTipAgrupacionCli & ", Cliente.idCliente,Cliente.RazonSocial ORDER BY CliAnexo.id" & Me.tablaTipAgrupacionCli & ""
            dtRegistrosPorAgrupacion = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Runs one pass per customer row. Each pass picks the grouping type, loads only that
    ''' customer's picked lines with their header columns, and sends every row, in order, to the
    ''' insert routine for that grouping.
    ''' </summary>
    Private Sub RecorrerRegistrosPortipoAgrupacion()
        Dim cadenaLikeOrder As String
        Dim dt As New DataTable, iLinea As Integer, iFila As Integer, tipoAgrupacionLocal As Integer
        Try
            For iLinea = 0 To Me.dtRegistrosPorAgrupacion.Rows.Count - 1
                'comprobar tipo de agrupacion 
                If tipoAgrupacion <> -1 Then
                    'tipoAgrupacion lo obliga el programma cuando establecer el final de la factura
                    tipoAgrupacionLocal = tipoAgrupacion
                Else
                    ' tipoAgrupacionLocal is not reset between customers, so a NULL here leaves
                    ' the previous customer's value in place. The NULL check further down then
                    ' skips insertion for that customer. Example: with tipoAgrupacion = -1 and a
                    ' stored value of 1, this sets tipoAgrupacionLocal to 1 and InsertarPorCliente
                    ' handles every row.
                    If Not IsDBNull(Me.dtRegistrosPorAgrupacion.Rows(iLinea)("id" & tablaTipAgrupacionCli)) Then tipoAgrupacionLocal = CInt(Me.dtRegistrosPorAgrupacion.Rows(iLinea)("id" & tablaTipAgrupacionCli))
                End If
                ' Both insert routines detect a change of source header by comparing a row with
                ' the row before or after it. The rows of one header must therefore be adjacent.
                ' Ordering by header id does that, and for ALVENTA ordering by date then id still
                ' keeps each header's rows together.
                If Me.tablaPrincipalOri.ToUpper = "ALVENTA" Then
                    cadenaLikeOrder = " ORDER BY " + Me.tablaPrincipalOri + ".Fecha, " + Me.tablaPrincipalOri + ".id" + Me.tablaPrincipalOri
                Else
                    ' En pedidos/Presupuesto/ Alfavenas
                    cadenaLikeOrder = " ORDER BY " + Me.tablaPrincipalOri + ".id" & Me.tablaPrincipalOri & ""
                End If
                ' Keeps only lines that were both picked and belong to the current customer.
                ' Header and line columns come back in one row, so each row carries the ids of
                ' both the source header and the source line.
                Me.cadenaSQL = " SELECT " + Me.tablaPrincipalOri & ".*," & Me.tablaLinOri & ".*  " + _
                                " FROM  " & Me.tablaLinOri + " INNER JOIN " + " " & Me.tablaPrincipalOri & " ON " & Me.tablaLinOri & ".id" & Me.tablaPrincipalOri + " = " & Me.tablaPrincipalOri & ".id" + Me.tablaPrincipalOri + " " + _
                                " WHERE (" + Me.tablaLinOri & ".id" + Me.tablaLinOri + " IN (" + cadenaidLineas + ")) AND " + " (" + Me.tablaPrincipalOri & ".idCliente =" & Me.dtRegistrosPorAgrupacion.Rows(iLinea)("idCliente") & ") "
                Me.cadenaSQL = Me.cadenaSQL & cadenaLikeOrder
                'Tenemos la sql para ver 
                dt = NegFichas.EjecutarSelect(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
                'ver que el valor no sea nulo
                If Me.dtRegistrosPorAgrupacion.Rows(iLinea)("id" & tablaTipAgrupacionCli).ToString <> "" Then
                    Select Case tipoAgrupacionLocal
                        'Presuesto 
                        Case 0
                            'Recorrer la tabla de filas seleecionadas 
                            For iFila = 0 To dt.Rows.Count - 1
                                Me.InsertaPorPresupuesto(iFila, dt)
                            Next
                        Case 1 'Cliente
                            For iFila = 0 To dt.Rows.Count - 1
                                Me.InsertarPorCliente(iFila, dt)
                            Next
                    End Select
                Else
                    MessageBox.Show("El Cliente : " & Me.dtRegistrosPorAgrupacion.Rows(iLinea)("RazonSocial") & ", no tiene asignado una forma de agrupación", "Comprobar Agrupación Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Next
            ' Drops the final character of the accumulated list of inserted line ids, expecting
            ' every appended id to end with a one-character separator.
            If Me.cadenaidLineasInsertadas <> "" Then
                Me.cadenaidLineasInsertadas = Left(Me.cadenaidLineasInsertadas, Me.cadenaidLineasInsertadas.Length - 1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerRegistrosPortipoAgrupacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Makes one destination header per source header. Example with rows for headers A, A, B. Row 0
    ''' creates the header for A and inserts its line. Row 1 has the same header, so it only inserts
    ''' a line. Row 2 sees the header change: it closes A (totals on the still-current
    ''' idCabeceraNuevo, status on A), creates the header for B, and inserts the line. Because row 2
    ''' is last, B is closed as well.
    ''' </summary>
    Private Sub InsertaPorPresupuesto(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        Try
            Me.idCabOri = CInt(pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri))
            Me.idLinOri = CInt(pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri))
            'tratar un nuevo pedido 'Acuatlizar los totales del pedido 
            If pnFila > 0 AndAlso pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> Me.idCabOri Then
                RecalcularTotal(Me.idCabeceraNuevo, pdtFilasSeleccionadas, pnFila - 1)
                EstadoCabecera(tablaPrincipalOri, tablaLinOri, CInt(pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri)), tablaLinDest)
            End If
            If pnFila = 0 Then 'Insertar Primera cabecera 
                'Insertar cabecera
                InsertarCabeceras(idCabOri, Me.tablaPrincipalOri, Me.tablaPrincipalDest)
                ' If the header insert failed, InsertarCabeceraOk stays False. This line and the
                ' following lines of the same source header are then skipped until a new header is
                ' created successfully.
                If InsertarCabeceraOk Then InsertarLineas(idCabeceraNuevo, idLinOri, Me.tablaLinOri, Me.tablaPrincipalDest, Me.tablaLinDest)
                If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                    RecalcularTotal(idCabeceraNuevo, pdtFilasSeleccionadas, 0)
                    EstadoCabecera(tablaPrincipalOri, tablaLinOri, Me.idCabOri, tablaLinDest)
                End If
            ElseIf pnFila > 0 And pdtFilasSeleccionadas.Rows(pnFila - 1)("id" & tablaPrincipalOri) <> Me.idCabOri Then
                'Insertar Cabecera
                InsertarCabeceras(Me.idCabOri, tablaPrincipalOri, Me.tablaPrincipalDest)
                If InsertarCabeceraOk Then InsertarLineas(Me.idCabeceraNuevo, Me.idLinOri, Me.tablaLinOri, Me.tablaPrincipalDest, Me.tablaLinDest)
            Else
                'Insertar Linea 
                If InsertarCabeceraOk Then InsertarLineas(Me.idCabeceraNuevo, Me.idLinOri, Me.tablaLinOri, Me.tablaPrincipalDest, Me.tablaLinDest)
            End If
            ' The last row has no next row to trigger the header-change branch, so the header
            ' still open is finished here.
            If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
                RecalcularTotal(Me.idCabeceraNuevo, pdtFilasSeleccionadas, pnFila)
                EstadoCabecera(tablaPrincipalOri, tablaLinOri, Me.idCabOri, tablaLinDest)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertaPorPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Every picked line of the customer goes under one new header, copied from the source header
    ''' of the first row. Totals are set once, at the last row, and each source header's status at
    ''' its last row. Exceptions are not caught
    ''' here, so they reach the caller's handler and end the loop over the remaining customers.
    ''' </summary>
    Private Sub InsertarPorCliente(ByVal pnFila As Integer, ByVal pdtFilasSeleccionadas As DataTable)
        ' The source ids are stored in fields because InsertarCabeceras, InsertarLineas and
        ' EstadoCabecera take them per call, and the next-row comparison below needs idCabOri.
        Me.idCabOri = CInt(pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaPrincipalOri))
        Me.idLinOri = CInt(pdtFilasSeleccionadas.Rows(pnFila)("id" & tablaLinOri))
        If pnFila = 0 Then 'Insertar Primera cabecera 
            'Insertar cabecera
            InsertarCabeceras(idCabOri, Me.tablaPrincipalOri, Me.tablaPrincipalDest)
            If InsertarCabeceraOk Then InsertarLineas(idCabeceraNuevo, idLinOri, Me.tablaLinOri, Me.tablaPrincipalDest, Me.tablaLinDest)
        Else
            'Insertar Linea 
            If InsertarCabeceraOk Then InsertarLineas(Me.idCabeceraNuevo, Me.idLinOri, Me.tablaLinOri, Me.tablaPrincipalDest, Me.tablaLinDest)
        End If
        If pnFila = pdtFilasSeleccionadas.Rows.Count - 1 Then
            RecalcularTotal(Me.idCabeceraNuevo, pdtFilasSeleccionadas, 0)
            EstadoCabecera(tablaPrincipalOri, tablaLinOri, Me.idCabOri, tablaLinDest)
        ElseIf CInt(pdtFilasSeleccionadas.Rows(pnFila + 1)("id" & tablaPrincipalOri)) <> Me.idCabOri Then
            EstadoCabecera(tablaPrincipalOri, tablaLinOri, Me.idCabOri, tablaLinDest)
        End If
    End Sub
    ''' <summary>
    ''' Creates one destination header from a source header and then fills the fields that are not
    ''' copied. The insert runs first, and the updates follow against the new id. Any failure after
    ''' Contador leaves InsertarCabeceraOk False, so the callers skip the line inserts.
    ''' </summary>
    Private Sub InsertarCabeceras(ByVal pidCabOri As Integer, ByVal ptablaCabOri As String, ByVal ptablaCabDest As String)
        Dim dtDatosConsulta As New DataTable, cadenaSQLircup As String, NumOficial As String
        ' When Contador returns "ERROR", nothing is inserted, InsertarCabeceraOk stays False and
        ' idCabeceraNuevo keeps its previous value.
        InsertarCabeceraOk = False
        ' Contador is called outside the Try. An exception it throws is not shown here but reaches
        ' the caller's handler instead.
        NumOficial = Contador(ptablaCabDest)
        Try
            If NumOficial <> "ERROR" Then
                'Cadena Codigo
                Me.cadenaSQL = "SELECT IDCLIENTE FROM " & ptablaCabOri & " WHERE id" & ptablaCabOri & "= " & pidCabOri & ""
                ' The customer id is read on its own first, so the address, payment-day and bank
                ' updates can use idCliente even though the INSERT copies the customer
                ' server-side.
                dtDatosConsulta = NegFichas.EjecutarSelect(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
                If dtDatosConsulta.Rows.Count > 0 Then
                    Me.idCliente = CInt(dtDatosConsulta.Rows(0).Item(0))
                    ' The new id is fixed before the INSERT runs. The same value goes into the row
                    ' and into idCabeceraNuevo, and every later update and line insert keys on it.
                    Me.idCabeceraNuevo = NegFichas.CalcularIdMaximo(ptablaCabDest, NEGGeneral.General.tipoAcceso.SqlServer)
                    ' Totals and discounts are copied from the source header and stand until
                    ' RecalcularTotal runs for the new header. The state column always starts at
                    ' 0. The date is sent as yyyyMMdd, which SQL Server reads the same under any
                    ' day/month order.
                    cadenaSQLircup = "INSERT INTO " & ptablaCabDest & " (  id" & ptablaCabDest & ", NumOficial, Fecha,   idCliente, Nombre, RazonSocial, " & _
                                                                                                        " idCnPago,idTipFormaPago,idTipEstado" & ptablaCabDest & ",  SubTotal, DescPor, DescEur, " & _
                                                                                                        " BaseImponible, idTipIva, IvaEuros,  RecargEquivPor," & _
                                                                                                        "RecargEquivEur, RecargFinanPor,  RecargFinanEur, Total, idCfgContador, " & _
                                                                                                        " DescProPagoPor, DescProPagoEur  )    " & _
                        "SELECT  " & idCabeceraNuevo & ", '" + NumOficial + "', '" & Date.Now.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "', idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago,  " + _
                        "0,  SubTotal, DescPor, DescEur, " + _
                        " BaseImponible, idTipIva, IvaEuros,  " + _
                        " RecargEquivPor, RecargEquivEur, RecargFinanPor, " + _
                        " RecargFinanEur, Total," & idCfgContador & ", " + _
                        " DescProPagoPor, DescProPagoEur " + _
                        " FROM " & ptablaCabOri + " " + _
                        " WHERE id" & ptablaCabOri & "= " & pidCabOri & " "
                    NegFichas.EjecutarSQL(cadenaSQLircup, NEGGeneral.General.tipoAcceso.SqlServer)
                    ' Marked successful right after the INSERT. Exceptions caught inside the
                    ' follow-up updates below show a message but do not clear this flag.
                    InsertarCabeceraOk = True
                    ' Quotes (PRESUPUESTO) get no bank. Every other destination gets one, either
                    ' from the source header or, for PEDVENTA, from the customer's default bank.
                    If ptablaCabDest.ToUpper <> "PRESUPUESTO" Then
                        Me.ActualizarBancoCliente(pidCabOri, ptablaCabDest) 'Pasarle sino se ha de dejar que lo seleccione 
                    End If
                    ' Only invoices (FAVENTA) get the billing address, the payment day and the
                    ' IRPF data. ActualizarDatosIRPF receives the new id and table explicitly,
                    ' while the other two read the fields.
                    If ptablaCabDest.ToUpper = "FAVENTA" Then
                        Me.ActualizarDomicilioFacturacion() 'Pasarle sino se ha de dejar que lo seleccione 
                        Me.ActualizarDiaPago()
                        Me.ActualizarDatosIRPF(idCabeceraNuevo, ptablaCabDest)
                    End If
                End If
            End If
        Catch ex As Exception
            InsertarCabeceraOk = False
            MessageBox.Show(ex.Message, "InsertarCabeceras", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InsertarAnexo(ByVal pidCabecera As Integer, ByVal pidCabNuevo As Integer, ByVal ptablaPrincipalOri As String, ByVal ptablaAnexoOri As String, ByVal ptablaPrincipalDest As String, ByVal ptablaAnexoDest As String)
        Dim cadenaSQLircup As String
        Dim idLinea As Integer
        Try
            idLinea = NegFichas.CalcularIdMaximo(ptablaAnexoDest, NEGGeneral.General.tipoAcceso.SqlServer)
            cadenaSQLircup = "INSERT INTO " + ptablaAnexoDest + " (  id" + ptablaAnexoDest + ", id" + ptablaPrincipalDest + ",  Observaciones ) VALUES ( " + _
                                                " SELECT  " + idLinea.ToString + ", " + pidCabNuevo.ToString + ",  Observaciones " + _
                                                " FROM Pre" + ptablaAnexoOri + " " + _
                                                " WHERE id" & ptablaPrincipalOri & "= " & pidCabecera & " )"
            NegFichas.EjecutarSQL(cadenaSQLircup, NEGGeneral.General.tipoAcceso.SqlServer)
            MessageBox.Show("Acción Realizada Correctamente", "Generar Pedidos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the customer's default address of type 4 onto the new header. If the select fails, Dt
    ''' stays the empty table created above, so the update is skipped rather than failing.
    ''' </summary>
    Private Sub ActualizarDomicilioFacturacion()
        Dim Dt As New DataTable

        Try
            ' The LEFT OUTER JOIN on TipProvincia still returns an address that has no province.
            ' The NULL description then becomes '' when it is written. If several rows match, only
            ' the first one is used.
            cadenaSQL = " SELECT CliDomicilio.IDCliDomicilio, " + _
                       "       CliDomicilio.Direccion, " + _
                       vbTab & vbTab & "CliDomicilio.Poblacion,  " + _
                       vbTab & vbTab & "TipProvincia.DesTipProvincia,  " + _
                       vbTab & vbTab & "CliDomicilio.CP  " + _
                       "FROM   " + _
                       vbTab & "   CliDomicilio INNER JOIN        TipDomicilioCliente ON CliDomicilio.idTipDomicilioCliente = TipDomicilioCliente.idTipDomicilioCliente LEFT OUTER JOIN        TipProvincia ON CliDomicilio.idTipProvincia = TipProvincia.idTipProvincia  " + _
                       "WHERE        (TipDomicilioCliente.idTipDomicilioCliente = 4) AND (CliDomicilio.Predeterminado = 1) AND         (CliDomicilio.idCliente=" & Me.idCliente & ")"
            Dt = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
        Catch EX As SqlException
            MessageBox.Show(EX.Message, "Seleccionar domicilio facturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        If Dt.Rows.Count > 0 Then
            Try
                ' Text values have single quotes doubled so they stay inside their SQL literals.
                ' IDCliDomicilio is written unquoted as a number.
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & " " + _
                                      " SET  IDCliDomicilio=" & Dt.Rows(0)(0) & ", " + _
                                             "      Direccion='" & Dt.Rows(0)(1).ToString.Replace("'", "''") & "', " + _
                                             "      Poblacion='" & Dt.Rows(0)(2).ToString.Replace("'", "''") & "', " + _
                                             "      Provincia='" & Dt.Rows(0)(3).ToString.Replace("'", "''") & "', " + _
                                             "      CP='" & Dt.Rows(0)(4).ToString.Replace("'", "''") & "' " + _
                                             " WHERE id" + Me.tablaPrincipalDest + " =" + Me.idCabeceraNuevo.ToString + " "
                NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos cabecera domicilio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Copies idTipDiaPago from the customer's CliAnexo row onto the new header. With several
    ''' CliAnexo rows only the first returned is used.
    ''' </summary>
    Private Sub ActualizarDiaPago()
        Dim Dt As New DataTable
        Try
            cadenaSQL = " SELECT idTipDiaPago " + _
                       " FROM CliAnexo " + _
                       " WHERE idCliente=" & Me.idCliente & " "
            Dt = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "Seleccionar dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' No row, or a NULL idTipDiaPago (which ToString turns into ""), leaves the header's
        ' payment day unchanged.
        If Dt.Rows.Count > 0 AndAlso Dt.Rows(0)(0).ToString <> "" Then
            Try
                cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & " " + _
                                      " SET  idTipDiaPago=" & Dt.Rows(0)(0) & " " + _
                                             " WHERE id" + Me.tablaPrincipalDest + " =" + Me.idCabeceraNuevo.ToString + " "
                NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Actualizar datos dia de pago", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Sets idCliBanco on the new header. For PEDVENTA it comes from the customer's default bank in
    ''' CliBanco, otherwise from the source header.
    ''' </summary>
    Private Sub ActualizarBancoCliente(ByVal PidCabOri As Integer, ByVal tablaCabDestino As String)
        Dim NegFinan As Global.NEGFichas.Financiero
        Try
            NegFinan = New Global.NEGFichas.Financiero
            If tablaCabDestino.ToUpper = "PEDVENTA" Then
                ' ISNULL only applies when a row is found. A customer with no default bank row
                ' makes the subquery return NULL, so idCliBanco becomes NULL rather than -1. More
                ' than one default row makes SQL Server raise an error, which the Catch below
                ' shows.
                Me.cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & " " + _
                    " SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM CliBanco " + _
                    " WHERE (idCliente= " + CStr(Me.idCliente) + ") AND (Predeterminado=1)) " + _
                    " WHERE idPEDVENTA =" & Me.idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            Else
                ' Copies the bank from the source header, turning a NULL there into -1. Example:
                ' source idCliBanco NULL gives -1 on the new header, and 12 gives 12.
                Me.cadenaSQL = " UPDATE " & Me.tablaPrincipalDest & " " + _
                    " SET idCliBanco=( SELECT ISNULL(idCliBanco,-1) FROM " + Me.tablaPrincipalOri + " " + _
                    " WHERE id" + Me.tablaPrincipalOri + "= " + CStr(PidCabOri) + ") " + _
                    " WHERE id" + Me.tablaPrincipalDest + " =" & Me.idCabeceraNuevo & " "
                NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarBancoCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

End Class
