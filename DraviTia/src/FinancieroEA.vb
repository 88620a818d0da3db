' Copies the selected source lines (dtFilasSeleccionadas) into a destination lines table with
' INSERT ... SELECT statements built from the table-name fields, then adjusts quantities and
' states on both sides. Callers set the table fields, idCabOri, idLinOri, dtFilasSeleccionadas and
' InsertarCabeceraOk, then call InsertarLineas once per line. InsertarLineas keeps the new id in
' idLineaNuevo, and EAPedidoAlbaran and EAPresupuestoPedido use that id to rewrite the copied row.
' RecalcularTotal then rebuilds the destination header amounts from its stored lines,
' EstadoCabecera sets the source header state, and Contador fetches the document number from the
' configured counter. Every Catch block reports through a message box and does not rethrow.
Imports NEGGeneral.General
Public Class FinancieroEA

    ''' <summary>
    ''' Rows chosen for copying; each must carry an id&lt;tablaLinOri&gt; column, and the row
    ''' matching the current source line also supplies quantities, price, discount, material and
    ''' warehouse to EAPedidoAlbaran and EAPresupuestoPedido.
    ''' </summary>
    Protected dtFilasSeleccionadas As New DataTable
    Protected idCabeceraNuevo As Integer
    ''' <summary>
    ''' Table names for the source and destination documents; the SQL forms key and state columns by
    ''' prefixing them, e.g. tablaLinOri = PedVentaLinea gives the key column idPedVentaLinea.
    ''' </summary>
    Protected tablaPrincipalOri As String
    Protected tablaLinOri As String
    Protected tablaAnexoOri As String
    Protected tablaPrincipalDest As String
    Protected tablaLinDest As String
    Protected tablaAnexoDest As String

    Protected tablaTipAgrupacionCli As String
    Protected idCfgCampoDest As Integer
    Protected tipoAgrupacion As Integer = -1
    ''' <summary>
    ''' Comma-separated list filled by RecorrerLineas, e.g. "5,8,12".
    ''' </summary>
    Protected cadenaidLineas As String

    ''' <summary>
    ''' Grows by one "id," per successful InsertarLineas call and is never reset here, so it keeps a
    ''' trailing comma and accumulates until a caller clears it.
    ''' </summary>
    Public cadenaidLineasInsertadas As String

    ''' <summary>
    ''' Shared scratch buffer: every method that builds SQL overwrites it, so its content only
    ''' reflects the statement built most recently.
    ''' </summary>
    Protected cadenaSQL As String
    Protected dtRegistrosPorAgrupacion As New DataTable
    Protected NegFichas As New NEGFichas.General

    ''' <summary>
    ''' idCabOri is the source header read by ContadorTablaOrigen; idLinOri is the source line that
    ''' the first InsertarLineas overload hands on to the quantity-adjusting methods.
    ''' </summary>
    Protected idCabOri As Integer
    Protected idLinOri As Integer
    ''' <summary>
    ''' Gate for both InsertarLineas overloads: while it is False they do nothing, so the
    ''' destination header must be inserted and this flag set first.
    ''' </summary>
    Protected InsertarCabeceraOk As Boolean = False
    ''' <summary>
    ''' Written by the one-argument Contador and read when it composes its messages.
    ''' </summary>
    Protected idCfgContador As Integer

    Protected fecha As Date
    ''' <summary>
    ''' Id of the last line created by the first InsertarLineas overload; the follow-up UPDATEs
    ''' locate the destination row by it, so it must not change between the insert and those calls.
    ''' </summary>
    Protected idLineaNuevo As Integer
    Private negFichaFinanciero As New NEGFichas.Financiero
    ''' <summary>
    ''' Handed to ComprobarAlmacenMaterial when a stock-managed material has a warehouse.
    ''' </summary>
    Protected StockNegativo As Boolean


    ''' <summary>
    ''' Joins the id&lt;tablaLinOri&gt; value of every selected row with commas and cuts the final
    ''' comma, e.g. ids 5, 8 and 12 give "5,8,12". With no rows the length is 0, Left receives -1
    ''' and raises an exception, which the Catch shows while cadenaidLineas stays empty.
    ''' </summary>
    Protected Sub RecorrerLineas()
        Dim i As Integer

        cadenaidLineas = ""

        Try
            For i = 0 To dtFilasSeleccionadas.Rows.Count - 1
                cadenaidLineas = cadenaidLineas & dtFilasSeleccionadas.Rows(i)("id" & tablaLinOri) & ","
            Next
            cadenaidLineas = Left(cadenaidLineas, cadenaidLineas.Length - 1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerLineas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Copies one source line into the destination lines table with a single INSERT ... SELECT,
    ''' under a fresh id from CalcularIdMaximo and under destination header pidCabecera, then
    ''' records the source id. For the PedVentaLinea to AlVentaLin, PedCompraLinea to AlCompraLin
    ''' and PreLinea to PedVentaLinea routes it also recomputes the copied line and updates the
    ''' source quantities.
    ''' </summary>
    Protected Sub InsertarLineas(ByVal pidCabecera As Integer, ByVal pidLinOri As Integer, ByVal ptablaLinOri As String, ByVal ptablaCabDest As String, ByVal ptablaLinDest As String)
        Dim cadenaSql As String
        Try
            If InsertarCabeceraOk = True Then

                ' Kept in the field rather than a local so that the follow-up methods called below
                ' can find the inserted row.
                idLineaNuevo = NegFichas.CalcularIdMaximo(ptablaLinDest)
                ' Table names come from the parameters, but the state column
                ' idTipEstado<tablaLinDest> and the back-reference column id<tablaLinOri> come
                ' from the fields, so fields and parameters must name the same tables. The new
                ' line starts in state 0 and points back to its source line, and its amounts are
                ' copied as they stand.
                cadenaSql = "INSERT INTO " & ptablaLinDest & " (" & _
                                "  id" & ptablaLinDest & ", id" & ptablaCabDest & "," & _
                                "  Orden, idMaterial, idCntFacturable, " & _
                                " DesLinea, Cantidad, PreUni,  idTipEstado" & tablaLinDest & " , " & _
                                " SubTotal, DescPor, DescEur, " & _
                                " idTipIva, IVAEuros, Total, " & _
                                " Observaciones, id" & tablaLinOri & " , " & _
                                " NombreTarifa, SeguimientoPrecio" & _
                                " )   " & _
                                " SELECT  " & idLineaNuevo & " , " & pidCabecera & ", " & _
                                " Orden, idMaterial, idCntFacturable, " & _
                                " DesLinea,Cantidad, PreUni, 0, " & _
                                " Subtotal, DescPor, DescEur, " & _
                                " idTipIva, IvaEuros, Total, " & _
                                " Observaciones," & pidLinOri & ", " & _
                                " NombreTarifa, SeguimientoPrecio " & _
                                " FROM " & ptablaLinOri & " " & _
                                " WHERE id" & ptablaLinOri & "=" & pidLinOri & ""

                NegFichas.EjecutarSelect(cadenaSql)
                ' Records the source line id, not the new destination id.
                RegistroLineasInsertadas(pidLinOri)
                ' And binds tighter than Or, so this reads as (PedVentaLinea to AlVentaLin) or
                ' (PedCompraLinea to AlCompraLin); upper-casing makes table-name casing
                ' irrelevant.
                If tablaLinOri.ToUpper = "PEDVENTALINEA" And tablaLinDest.ToUpper = "ALVENTALIN" Or _
                    tablaLinOri.ToUpper = "PEDCOMPRALINEA" And tablaLinDest.ToUpper = "ALCOMPRALIN" Then
                    ' Passes the field idLinOri, so callers must set it to the same line as
                    ' pidLinOri before calling.
                    EAPedidoAlbaran(idLinOri, tablaLinOri, tablaLinDest)

                ElseIf tablaLinOri.ToUpper = "PRELINEA" And tablaLinDest.ToUpper = "PEDVENTALINEA" Then
                    EAPresupuestoPedido(idLinOri, tablaLinOri, tablaLinDest)
                    ' After the quantities are moved, the new sales order line is reset to start
                    ' with nothing served.
                    EAPresupuestoPedidoVentas(idLineaNuevo)

                End If
                Try
                Catch ex As SqlClient.SqlException
                    MessageBox.Show("LINEA NUMERO: " & pidLinOri & Chr(13) & Chr(10) & ex.Message, "Actualizar Estado Lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        Catch ex As SqlClient.SqlException
            MessageBox.Show("LINEA NUMERO: " & pidLinOri & Chr(13) & Chr(10) & ex.Message, "Insertar lineas de financiero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same copy as the first overload, but writes pPrecioMaterial as the unit price
    ''' while SubTotal, DescEur, IvaEuros and Total are still copied from the source line. The new
    ''' id stays local, so idLineaNuevo keeps its previous value.
    ''' </summary>
    Protected Sub InsertarLineas(ByVal pidCabecera As Integer, ByVal pidLinOri As Integer, ByVal ptablaLinOri As String, _
                                  ByVal ptablaCabDest As String, ByVal ptablaLinDest As String, ByVal pPrecioMaterial As Double)
        Dim cadenaSql As String
        Dim NewidLineaAlbaran As Integer
        Try
            If InsertarCabeceraOk = True Then

                NewidLineaAlbaran = NegFichas.CalcularIdMaximo(ptablaLinDest)
                ' The price is turned into text with the current culture and a decimal comma is
                ' swapped for a point, e.g. 12,5 becomes 12.5, so that SQL reads it as a number.
                cadenaSql = "INSERT INTO " & ptablaLinDest & " (" & _
                                "  id" & ptablaLinDest & ", id" & ptablaCabDest & "," & _
                                "  Orden, idMaterial, idCntFacturable, " & _
                                " DesLinea, Cantidad, PreUni,  idTipEstado" & tablaLinDest & " , " & _
                                " SubTotal, DescPor, DescEur, " & _
                                " idTipIva, IVAEuros, Total, " & _
                                " Observaciones, id" & tablaLinOri & " , " & _
                                " NombreTarifa, SeguimientoPrecio" & _
                                " )   " & _
                                " SELECT  " & NewidLineaAlbaran & " , " & pidCabecera & ", " & _
                                " Orden, idMaterial, idCntFacturable, " & _
                                " DesLinea,Cantidad, " & Replace(pPrecioMaterial, ",", ".") & ", 0, " & _
                                " Subtotal, DescPor, DescEur, " & _
                                " idTipIva, IvaEuros, Total, " & _
                                " Observaciones," & pidLinOri & ", " & _
                                " NombreTarifa, SeguimientoPrecio " & _
                                " FROM " & ptablaLinOri & " " & _
                                " WHERE id" & ptablaLinOri & "=" & pidLinOri & ""

                NegFichas.EjecutarSelect(cadenaSql)
                RegistroLineasInsertadas(pidLinOri)
                ' Only the PedVentaLinea to PedCompraLinea route gets a follow-up, which resets
                ' the new purchase order line to nothing served.
                If tablaLinOri.ToUpper = "PEDVENTALINEA" And tablaLinDest.ToUpper = "PEDCOMPRALINEA" Then
                    EAPedidoVentaCompra(NewidLineaAlbaran)
                End If
                Try

                Catch ex As SqlClient.SqlException
                    MessageBox.Show("LINEA NUMERO: " & pidLinOri & Chr(13) & Chr(10) & ex.Message, "Actualizar Estado Lineas de Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        Catch ex As SqlClient.SqlException
            MessageBox.Show("LINEA NUMERO: " & pidLinOri & Chr(13) & Chr(10) & ex.Message, "Insertar lineas de Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the id and a comma, e.g. calls with 5 and then 8 leave "5,8,"; anyone needing a
    ''' clean list must strip the trailing comma.
    ''' </summary>
    Protected Sub RegistroLineasInsertadas(ByVal pidLineaAlbaran As Integer)
        cadenaidLineasInsertadas &= pidLineaAlbaran.ToString & ","
    End Sub

    ''' <summary>
    ''' Rebuilds the destination header amounts. It reads the tax type and the discount and
    ''' surcharge percentages from row fila of dtPresupuesto, looks up the tax rate, and sums the
    ''' stored lines of pidCabCalcular with CalcularSubTotalFactura. CalcularCabeceraFinanciero then
    ''' derives every euro amount, and one UPDATE writes them all to tablaPrincipalDest. It must run
    ''' after the lines are inserted.
    ''' </summary>
    Protected Sub RecalcularTotal(ByVal pidCabCalcular As Integer, ByVal dtPresupuesto As DataTable, ByVal fila As Integer)
        Dim idTipIva As Integer
        Dim ValTipIva As Double
        Dim PorDescPPago As Double
        Dim DescProPagoEur As Double
        Dim BaseImponible As Double
        Dim DescEur As Double
        Dim SubTotal As Double
        Dim IvaEuros As Double
        Dim TotalCab As Double
        Dim REPor As Double, REEur As Double
        Dim RFPor As Double, RFEur As Double
        Dim dtcalculo As DataTable
        ' Only EvaluateException is caught by this outer Try; other errors, such as a missing
        ' column in dtPresupuesto, leave the method.
        Try
            idTipIva = dtPresupuesto.Rows(fila)("idTipIva")
            ' DescEur first holds the discount percentage taken from DescPor; it goes into
            ' CalcularCabeceraFinanciero as a percentage and is only then overwritten with the
            ' euro amount.
            DescEur = dtPresupuesto.Rows(fila)("DescPor")
            REPor = dtPresupuesto.Rows(fila)("RecargEquivPor")
            RFPor = dtPresupuesto.Rows(fila)("RecargFinanPor")
            PorDescPPago = dtPresupuesto.Rows(fila)("DescProPagoPor")
            TotalCab = dtPresupuesto.Rows(fila)("Total")

            dtcalculo = New DataTable

            'OBTENGO EL VALOR DEL TIPO DE IVA
            cadenaSQL = "SELECT ValorReal FROM TipIva WHERE (idTipIva = " & idTipIva & ") "
            ' Rows(0) assumes the tax type exists; if it does not, the resulting exception is not
            ' an EvaluateException and propagates to the caller.
            ValTipIva = NegFichas.EjecutarSelect(cadenaSQL).Rows(0)(0)

            ''CALCULO EL SUBTOTAL DE LA FACTURA, sumando los subtotales de las lineas de salida
            SubTotal = negFichaFinanciero.CalcularSubTotalFactura(tablaPrincipalDest, tablaLinDest, pidCabCalcular)
            Try

                ' Returns a single row whose columns DESCEUROS, BASEIMPONIBLE, IVAEUROS, REEUROS,
                ' RFEUROS, PROPAGOEUROS and TOTALCAB are read below by name.
                dtcalculo = negFichaFinanciero.CalcularCabeceraFinanciero(SubTotal, DescEur, ValTipIva, REPor, RFPor, PorDescPPago)

                DescEur = dtcalculo.Rows(0)("DESCEUROS")
                BaseImponible = dtcalculo.Rows(0)("BASEIMPONIBLE")
                IvaEuros = dtcalculo.Rows(0)("IVAEUROS")
                REEur = dtcalculo.Rows(0)("REEUROS")
                RFEur = dtcalculo.Rows(0)("RFEUROS")
                DescProPagoEur = dtcalculo.Rows(0)("PROPAGOEUROS")
                TotalCab = dtcalculo.Rows(0)("TOTALCAB")

                'ACTUALIZO LOS DATOS DE LA CABECERA DE LA FACTURA
                cadenaSQL = " UPDATE " & tablaPrincipalDest & "  SET " & _
                " DescEur = " & Replace(DescEur, ",", ".") & ", " & _
                " BaseImponible = " & Replace(BaseImponible, ",", ".") & ", " & _
                "RecargEquivEur = " & Replace(REEur, ",", ".") & ", " & _
                " RecargFinanEur = " & Replace(RFEur, ",", ".") & ", " & _
                " DescProPagoEur = " & Replace(DescProPagoEur, ",", ".") & ", " & _
                " SubTotal = " & Replace(SubTotal, ",", ".") & ", " & _
                " Total = " & Replace(TotalCab, ",", ".") & ", " & _
                " IvaEuros = " & Replace(IvaEuros, ",", ".") & "  WHERE (id" & tablaPrincipalDest & " = " & pidCabCalcular & ") "

                ' Each amount was turned into text with the current culture and had its decimal
                ' comma replaced by a point, e.g. 1234,5 becomes 1234.5; a failed UPDATE is
                ' reported here and the inserted lines remain as they are.
                Try
                    NegFichas.EjecutarSQL(cadenaSQL)
                Catch ex As SqlClient.SqlException
                    MessageBox.Show(ex.Message, "Actualizar datos cabecera pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try

            Catch ex As ArithmeticException
                MessageBox.Show(ex.Message, "CalculoDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Catch ex As EvaluateException
            MessageBox.Show(ex.Message, "CalculoDatosCabecera acceso datos pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Same header recalculation, but the tax, surcharge and discount values come from the
    ''' parameters instead of from the given row of the table.
    ''' </summary>
    Protected Sub RecalcularTotal(ByVal pidCabCalcular As Integer, ByVal dtPresupuesto As DataTable, ByVal fila As Integer, _
                                  ByVal pidTipIva As Double, ByVal pRecargFinanPor As Double, ByVal pRecargEquivPor As Double, ByVal pDescProPagoPor As Double, ByVal pDescProveedorPor As Double)
        Dim idTipIva As Integer
        Dim ValTipIva As Double
        Dim PorDescPPago As Double
        Dim DescProPagoEur As Double
        Dim BaseImponible As Double
        Dim DescEur As Double
        Dim SubTotal As Double
        Dim IvaEuros As Double
        Dim TotalCab As Double
        Dim REPor As Double, REEur As Double
        Dim RFPor As Double, RFEur As Double
        Dim dtcalculo As DataTable
        Try
            ' CInt rounds halves to even, so 2.5 becomes 2 while a whole number passes unchanged.
            idTipIva = CInt(pidTipIva)
            ' The supplier discount percentage takes the place that DescPor has in the first
            ' overload and is replaced by the euro amount after the calculation.
            DescEur = pDescProveedorPor
            REPor = pRecargEquivPor
            RFPor = pRecargFinanPor
            PorDescPPago = pDescProPagoPor
            dtcalculo = New DataTable

            'OBTENGO EL VALOR DEL TIPO DE IVA
            cadenaSQL = "SELECT ValorReal FROM TipIva WHERE (idTipIva = " & idTipIva & ") "
            ValTipIva = NegFichas.EjecutarSelect(cadenaSQL).Rows(0)(0)

            ''CALCULO EL SUBTOTAL DE LA FACTURA, sumando los subtotales de las lineas de salida
            SubTotal = negFichaFinanciero.CalcularSubTotalFactura(tablaPrincipalDest, tablaLinDest, pidCabCalcular)
            Try
                dtcalculo = negFichaFinanciero.CalcularCabeceraFinanciero(SubTotal, DescEur, ValTipIva, REPor, RFPor, pDescProPagoPor)

                DescEur = dtcalculo.Rows(0)("DESCEUROS")
                BaseImponible = dtcalculo.Rows(0)("BASEIMPONIBLE")
                IvaEuros = dtcalculo.Rows(0)("IVAEUROS")
                REEur = dtcalculo.Rows(0)("REEUROS")
                RFEur = dtcalculo.Rows(0)("RFEUROS")
                DescProPagoEur = dtcalculo.Rows(0)("PROPAGOEUROS")
                TotalCab = dtcalculo.Rows(0)("TOTALCAB")
                'ACTUALIZO LOS DATOS DE LA CABECERA DE LA FACTURA
                cadenaSQL = " UPDATE " & tablaPrincipalDest & "  SET " & _
                " DescEur = " & Replace(DescEur, ",", ".") & ", " & _
                " BaseImponible = " & Replace(BaseImponible, ",", ".") & ", " & _
                "RecargEquivEur = " & Replace(REEur, ",", ".") & ", " & _
                " RecargFinanEur = " & Replace(RFEur, ",", ".") & ", " & _
                " DescProPagoEur = " & Replace(DescProPagoEur, ",", ".") & ", " & _
                " SubTotal = " & Replace(SubTotal, ",", ".") & ", " & _
                " Total = " & Replace(TotalCab, ",", ".") & ", " & _
                " IvaEuros = " & Replace(IvaEuros, ",", ".") & "  WHERE (id" & tablaPrincipalDest & " = " & pidCabCalcular & ") "
                Try
                    NegFichas.EjecutarSQL(cadenaSQL)
                Catch ex As SqlClient.SqlException
                    MessageBox.Show(ex.Message, "Actualizar datos cabecera pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try

            Catch ex As ArithmeticException
                MessageBox.Show(ex.Message, "CalculoDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Catch ex As EvaluateException
            MessageBox.Show(ex.Message, "CalculoDatosCabecera acceso datos pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Obtains the next document number for p_tablaCabDest. It finds the counter for the source
    ''' header's counter type and for idCfgCampoDest, then asks NegFichas.Contador for the number.
    ''' Every failure becomes the string "ERROR" after a message box, so callers must test for
    ''' "ERROR" before using the result.
    ''' </summary>
    Protected Function Contador(ByVal p_tablaCabDest As String) As String

        ' Runs outside the Try, so a failure of TABLA_DESC leaves the method as an exception; the
        ' text only appears in the messages.
        Dim tablaDest As String = NegFichas.EjecutarSelect("SELECT dbo.TABLA_DESC ('" & tablaPrincipalDest & "')").Rows(0)(0).ToString

        Try
            'obtengo el id del contador de la prefactura
            idCfgContador = NegFichas.ContadorPorTipo(ContadorTablaOrigen, idCfgCampoDest)
            'llamo a la funcion que obtiene el numero del contador
            Contador = NegFichas.Contador(idCfgContador, p_tablaCabDest)
            ' Ids -1 and -2 from ContadorPorTipo each show their own message and return "ERROR";
            ' any other id goes on to have the number itself checked.
            Select Case idCfgContador
                Case -1
                    MessageBox.Show("La tabla " & tablaDest & " no tiene ningún contador del tipo " & NegFichas.ContadorTipoDescripcion(ContadorTablaOrigen, False) & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return "ERROR"
                Case -2
                    MessageBox.Show("La tabla " & tablaDest & " no tiene ningún contador activo para el tipo " & NegFichas.ContadorTipoDescripcion(ContadorTablaOrigen, False) & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return "ERROR"

                Case Else
                    ' The number is text: "-1" and "-2" are failure results and become "ERROR",
                    ' and any other value is returned unchanged.
                    Select Case Contador
                        Case "-1"
                            MessageBox.Show("Se han agotado los números del contador " & NegFichas.ContadorDescripcion(idCfgContador) & " de la tabla " & tablaDest & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "ERROR"
                        Case "-2"
                            MessageBox.Show("Ha ocurrido algún error en la generación del contador " & NegFichas.ContadorDescripcion(idCfgContador) & " de la tabla " & tablaDest & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "ERROR"
                    End Select

            End Select
        Catch ex As Exception
            Contador = "ERROR"
            MessageBox.Show(ex.Message, "Contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' Works like the one-argument overload, but the caller supplies the counter id, so
    ''' ContadorTablaOrigen is not used to pick the counter and idCfgContador is not written.
    ''' </summary>
    Protected Function Contador(ByVal p_tablaCabDest As String, ByVal pidCfgContador As Integer) As String

        Dim tablaDest As String = NegFichas.EjecutarSelect("SELECT dbo.TABLA_DESC ('" & tablaPrincipalDest & "')").Rows(0)(0).ToString
        Try
            'llamo a la funcion que obtiene el numero del contador
            Contador = NegFichas.Contador(pidCfgContador, p_tablaCabDest)
            ' Tests the supplied id itself, so -1 or -2 passed in yields "ERROR" even though a
            ' number was already requested.
            Select Case pidCfgContador
                Case -1
                    MessageBox.Show("La tabla " & tablaDest & " no tiene ningún contador del tipo " & NegFichas.ContadorTipoDescripcion(pidCfgContador, True) & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return "ERROR"
                Case -2
                    MessageBox.Show("La tabla " & tablaDest & " no tiene ningún contador activo para el tipo " & NegFichas.ContadorTipoDescripcion(ContadorTablaOrigen, False) & "", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return "ERROR"

                Case Else
                    Select Case Contador
                        Case "-1"
                            MessageBox.Show("Se han agotado los números del contador " & NegFichas.ContadorDescripcion(idCfgContador) & " de la tabla " & tablaDest & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "ERROR"
                        Case "-2"
                            MessageBox.Show("Ha ocurrido algún error en la generación del contador " & NegFichas.ContadorDescripcion(idCfgContador) & " de la tabla " & tablaDest & " ", "Generar contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "ERROR"
                    End Select

            End Select
        Catch ex As Exception
            Contador = "ERROR"
            MessageBox.Show(ex.Message, "Contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Reads idTipContador for the counter attached to source header idCabOri of tablaPrincipalOri,
    ''' by joining on its idCfgContador. If no row matches, or a SqlException is caught, the
    ''' function ends without Return and yields 0, which Contador then passes on as the counter
    ''' type.
    ''' </summary>
    Protected Function ContadorTablaOrigen() As Integer
        Dim dtContador As New DataTable
        Try
            cadenaSQL = " SELECT idTipContador " & _
                                        " FROM " & tablaPrincipalOri & " INNER JOIN " & _
                                        " CfgContador ON " & tablaPrincipalOri & ".idCfgContador = " & "CfgContador.idCfgContador " & _
                                        " WHERE id" & tablaPrincipalOri & "=" & idCabOri & ""

            dtContador = NegFichas.EjecutarSelect(cadenaSQL)
            If dtContador.Rows.Count > 0 Then
                Return dtContador.Rows(0)(0)
            End If
        Catch ex As SqlClient.SqlException
            MessageBox.Show(ex.Message, "ContadorTablaOrigen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Sets the state of source header pidTablaOrigen after copying. The two order-to-delivery
    ''' routes use EstadoPedido, PreLinea to PedVentaLinea uses EstadoPresupuesto, and any other
    ''' pair of tables is judged by whether each source line has been copied.
    ''' </summary>
    Protected Sub EstadoCabecera(ByVal pTablaOrigen As String, ByVal pTablaOrigenLin As String, ByVal pidTablaOrigen As Integer, ByVal pTablaDestinoLin As String)
        Dim dtDatos As New DataTable
        Try

            'INDETIFICAR LAS LINEAS PEDIDO QUE FALTAN POR FACTURAR
            If pTablaOrigenLin.ToUpper = "PEDVENTALINEA" And pTablaDestinoLin.ToUpper = "ALVENTALIN" Or _
                    pTablaOrigenLin.ToUpper = "PEDCOMPRALINEA" And pTablaDestinoLin.ToUpper = "ALCOMPRALIN" Then
                EstadoPedido(pTablaOrigen, pTablaOrigenLin, pidTablaOrigen)

            ElseIf pTablaOrigenLin.ToUpper = "PRELINEA" And pTablaDestinoLin.ToUpper = "PEDVENTALINEA" Then
                EstadoPresupuesto(pTablaOrigen, pTablaOrigenLin, pidTablaOrigen)

            Else
                ' The LEFT JOIN with the IS NULL test keeps the source lines of this header that
                ' no destination line points back to through id<pTablaOrigenLin>.
                cadenaSQL = " SELECT " & pTablaOrigenLin & ".id" & pTablaOrigenLin & ", " & _
                                        pTablaDestinoLin & ".id" & pTablaDestinoLin & " " & _
                                        " FROM " & pTablaOrigenLin & " LEFT OUTER JOIN  " & _
                                        pTablaDestinoLin & " ON " & pTablaOrigenLin & ".id" & pTablaOrigenLin & " = " & pTablaDestinoLin & ".id" & pTablaOrigenLin & _
                                    "  WHERE (" & pTablaOrigenLin & ".id" & pTablaOrigen & " = " & pidTablaOrigen & ") AND  (" & pTablaDestinoLin & ".id" & pTablaDestinoLin & " IS NULL)"

                dtDatos = NegFichas.EjecutarSelect(cadenaSQL)

                ' No uncopied lines gives state 2 and one or more gives state 1, e.g. three source
                ' lines with two copied leave one row and state 1.
                If dtDatos.Rows.Count = 0 Then
                    cadenaSQL = " UPDATE " & pTablaOrigen & "  SET idtipestado" & pTablaOrigen & "=2 " & _
                                " WHERE  id" & pTablaOrigen & "=" & pidTablaOrigen & ""
                    NegFichas.EjecutarSQL(cadenaSQL)
                ElseIf dtDatos.Rows.Count > 0 Then

                    cadenaSQL = " UPDATE " & pTablaOrigen & "  SET idtipestado" & pTablaOrigen & "=1 " & _
                                " WHERE  id" & pTablaOrigen & "=" & pidTablaOrigen & ""
                    NegFichas.EjecutarSQL(cadenaSQL)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstadoCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the withholding fields of invoice pidFactura and saves its Total as
    ''' TOTALSINRETENCION. The figure saved is whatever Total holds at that moment, so running this
    ''' after RecalcularTotal stores the recalculated total.
    ''' </summary>
    Protected Sub ActualizarDatosIRPF(ByVal pidFactura As Integer, ByVal pTabla As String)
        Dim total As Double
        Try
            total = 0
            'OBTENGO EL TOTAL DE LA FACTURA
            cadenaSQL = " SELECT Total " & _
                            " FROM " & pTabla & _
                            "  WHERE id" & pTabla & "=" & pidFactura & " "
            ' A missing invoice row makes Rows(0) throw; the Catch shows the message and no update
            ' is made.
            total = NegFichas.EjecutarSelect(cadenaSQL).Rows(0)(0)

            'ACTUALIZO CABECERA   PONGO LOS DATOS DE LAS RETENCIONES A 0
            'PARA QUE SE RECALCULEN EN FUNCION DE LAS NUEVAS LINEAS DE SALIDA QUE SE HAN INSERTADO
            cadenaSQL = " UPDATE " & pTabla & "  SET IDTIPIRPF=0," & _
                "      IRPFEUR=0," & _
                "      TOTALSINRETENCION=" & NegFichas.FormatoSql(total) & _
                "  WHERE id" & pTabla & "=" & pidFactura & " "

            NegFichas.EjecutarSQL(cadenaSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarDatosIRPF", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Completes a copy from PedVentaLinea or PedCompraLinea to AlVentaLin or AlCompraLin. It takes
    ''' the quantity to deliver from the selected row, recomputes the destination line's amounts for
    ''' it, and updates the served and pending quantities and the state of the source line. It then
    ''' updates stock for the destination line, which it finds through idLineaNuevo, so it must run
    ''' right after the INSERT that set that id.
    ''' </summary>
    Protected Sub EAPedidoAlbaran(ByVal pidLinOri As Integer, ByVal pTablaLinOri As String, ByVal pTablaLinDes As String)
        Dim CantPtePedir As Double
        Dim unidades As New DataTable("CANTIDAD")
        Dim DescPor As Double = 0.0
        Dim CantidadValida As Double
        Dim dtCalculo As DataTable

        Dim odPedido() As DataRow
        Dim totalEur As Double = 0.0
        Dim PreUni As Double = 0.0
        Dim CantidadSinSalida As Double = 0.0
        Dim Cantidad As Double = 0.0
        Dim CantAsignada As Double = 0.0
        Dim CantPteServir As Double = 0.0
        Dim CantPteDevolver As Double = 0.0
        Dim CantServida As Double = 0.0
        Dim NewDatosCalculados As DataRow
        Dim idAlmacen As String = "NULL"
        Dim idTipEstado As Integer
        Dim NegLineas As New NEGFichas.Financiero
        Dim negalmacen As New NEGFichas.Almacen
        dtCalculo = New DataTable


        Try
            unidades = dtFilasSeleccionadas.Clone
            ' If the selected rows hold no row for this line, odPedido(0) throws and the outer
            ' Catch ends the method before any update.
            odPedido = dtFilasSeleccionadas.Select("id" & pTablaLinOri & "=" & pidLinOri & "")
            unidades.ImportRow(odPedido(0))

            'COMPROBAR GESTION DE STOCK
            If negalmacen.GestionStock(odPedido(0)("idMaterial")) = True Then
                If odPedido(0)("idAlmacen").ToString <> "" Then
                    ' idAlmacen is text, so it holds either the number or the literal NULL that
                    ' goes straight into the UPDATE below.
                    idAlmacen = CInt(odPedido(0)("idAlmacen"))
                    negalmacen.ComprobarAlmacenMaterial(idAlmacen, odPedido(0)("idMaterial"), StockNegativo)
                ElseIf odPedido(0)("idCntFacturable").ToString = "0" Then
                    idAlmacen = "NULL"
                    MessageBox.Show("El material " & odPedido(0)("DesLinea").ToString & _
                                    " tiene gestión de stock  y no se ha ningún almacen, en el pedido: " & odPedido(0)("NumOficial") & " ", "Gestión almacen", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If


            'OBTENGO EL IMPORTE COMPLETO DE LA LINEA
            cadenaSQL = " SELECT Cantidad" & _
                                "  FROM   " & pTablaLinOri & "  WHERE  (id" & pTablaLinOri & " = " & pidLinOri & ") "
            ' Full quantity of the source line as stored; served quantity is measured against it.
            CantPtePedir = NegFichas.EjecutarSelect(cadenaSQL).Rows(0)(0)

            ' An empty column of the selected row is taken as 0 and the others are still read,
            ' so the served quantity already on the source line is kept.
            Try
                If odPedido(0)("CantidadValida").ToString <> "" Then CantidadValida = odPedido(0)("CantidadValida")
                If odPedido(0)("CantServida").ToString <> "" Then CantServida = odPedido(0)("CantServida")
                If odPedido(0)("CantPteServir").ToString <> "" Then CantPteServir = odPedido(0)("CantPteServir")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cantidades vacias", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            ' Worked case: Cantidad 10, already served 4, delivering 3 gives CantServida 7 and
            ' CantPteServir 3, so state 1; delivering 6 instead gives 10 and 0, so state 2.
            CantServida = CantServida + CantidadValida
            CantPteServir = CantPtePedir - CantServida
            'SI SON DIFERENTES EL PEDIDO EN ALBARAN ESTA PARCIAL
            If CantPteServir <> 0 Then
                idTipEstado = 1
            Else
                idTipEstado = 2
            End If

            DescPor = odPedido(0)("DescPor1")   ' estabien descpor1 porque las lineas de abono (devoluciones tan descuento, entonces ponemos la variable en blanco para que no haga el calculo y por lo tanto usa descpor)
            PreUni = odPedido(0)("PreUni")
            'CALCULAR LAS LINEAS
            If tablaLinOri.ToUpper.Contains("VENTA") Then
                dtCalculo = NegLineas.CalcularLineaFinanciero(CantidadValida, PreUni, DescPor, Global.NEGFichas.Financiero.Entidad.Venta)
            ElseIf tablaLinOri.ToUpper.Contains("COMPRA") Then
                dtCalculo = NegLineas.CalcularLineaFinanciero(CantidadValida, PreUni, DescPor, Global.NEGFichas.Financiero.Entidad.Compra)
            End If

            ''INSERTAR LAS LINEAS  
            cadenaSQL = " UPDATE " & pTablaLinDes & "   SET Cantidad=" & NegFichas.FormatoSql(CantidadValida) & ",  " & _
                " SubTotal=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("SUBTOTAL")).ToString("#,##0.00")) & ",  " & _
                 " DescEur=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("DESCEUROS")).ToString("#,##0.00")) & ",  " & _
                " Total=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("TOTALLINEA")).ToString("#,##0.00")) & ",  " & _
                " idAlmacen=" & idAlmacen & ",  " & _
                " idTipEstadoStock=0 " & _
                 " WHERE (ID" & pTablaLinDes & "=" & idLineaNuevo & " )"
            ' Rewrites the copied line with the delivered quantity and with amounts formatted to
            ' two decimals, sets its warehouse, and sets idTipEstadoStock to 0 before stock is
            ' moved below.
            NegFichas.EjecutarSQL(cadenaSQL)



            'ACTUALIZAR ESTADO PEDIDO
            cadenaSQL = " UPDATE " & pTablaLinOri & "   SET CantServida=" & NegFichas.FormatoSql(CantServida.ToString("#,##0.00")) & ",  " & _
                  " CantPteServir=" & NegFichas.FormatoSql(CantPteServir.ToString("#,##0.00")) & ",  " & _
                  " idtipEstado" & pTablaLinOri & "=" & idTipEstado & _
                  " WHERE (ID" & pTablaLinOri & "=" & pidLinOri & " )"
            ' The destination line is updated first, then the source line, then stock; a failure
            ' part way leaves the earlier updates in place.
            NegFichas.EjecutarSQL(cadenaSQL)

            ' Any other destination, which on this route is AlCompraLin, updates purchase stock.
            If pTablaLinDes.ToUpper = "ALVENTALIN" Then
                negalmacen.ActualizarStockVentaLinea(idLineaNuevo)
            Else
                negalmacen.ActualizarStockCompraLinea(idLineaNuevo)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPedidoAlbaran", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same pattern as EAPedidoAlbaran for a PreLinea to PedVentaLinea copy. It tracks
    ''' CantPedida and CantPtePedir on the source line, always calculates as a sale and touches no
    ''' stock or warehouse.
    ''' </summary>
    Private Sub EAPresupuestoPedido(ByVal pidLinOri As Integer, ByVal pTablaLinOri As String, ByVal pTablaLinDes As String)
        Dim CantPtePedir As Double
        Dim unidades As New DataTable("CANTIDAD")
        Dim DescPor As Double = 0.0
        Dim CantidadValida As Double
        Dim odPedido() As DataRow
        Dim totalEur As Double = 0.0
        Dim PreUni As Double = 0.0
        Dim CantidadSinSalida As Double = 0.0
        Dim Cantidad As Double = 0.0
        Dim CantAsignada As Double = 0.0
        Dim CantPteServir As Double = 0.0
        Dim CantPteDevolver As Double = 0.0
        Dim CantServida As Double = 0.0
        Dim NewDatosCalculados As DataRow

        Dim idTipEstado As Integer
        Dim NegLineas As New NEGFichas.Financiero
        Dim dtCalculo As New DataTable
        Try
            unidades = dtFilasSeleccionadas.Clone

            odPedido = dtFilasSeleccionadas.Select("id" & pTablaLinOri & "=" & pidLinOri & "")
            unidades.ImportRow(odPedido(0))

            'OBTENGO EL IMPORTE COMPLETO DE LA LINEA
            cadenaSQL = " SELECT Cantidad" & _
                                "  FROM   " & pTablaLinOri & "  WHERE  (id" & pTablaLinOri & " = " & pidLinOri & ") "
            CantPtePedir = NegFichas.EjecutarSelect(cadenaSQL).Rows(0)(0)

            Try
                ' These reads are direct: an empty CantidadValida throws, the message is shown and
                ' all three stay 0, so the copied line is rewritten with quantity 0 and the source
                ' keeps its whole quantity pending.
                CantidadValida = odPedido(0)("CantidadValida")
                CantServida = odPedido(0)("CantPedida")
                CantPteServir = odPedido(0)("CantPtePedir")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cantidades vacias", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            CantServida = CantServida + CantidadValida
            CantPteServir = CantPtePedir - CantServida
            'SI SON DIFERENTES EL PEDIDO EN ALBARAN ESTA PARCIAL
            If CantPteServir <> 0 Then
                ' Worked case: Cantidad 10, already ordered 0, ordering 4 gives CantPedida 4 and
                ' CantPtePedir 6, so state 3; ordering all 10 gives state 1.
                idTipEstado = 3
            Else
                idTipEstado = 1
            End If

            DescPor = odPedido(0)("DescPor1")
            PreUni = odPedido(0)("PreUni")
            'CALCULAR LAS LINEAS
            dtCalculo = NegLineas.CalcularLineaFinanciero(CantidadValida, PreUni, DescPor, Global.NEGFichas.Financiero.Entidad.Venta)

            ''INSERTAR LAS LINEAS  
            cadenaSQL = " UPDATE " & pTablaLinDes & "   SET Cantidad=" & NegFichas.FormatoSql(CantidadValida) & ",  " & _
                " SubTotal=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("SUBTOTAL")).ToString("#,##0.00")) & ",  " & _
                 " DescEur=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("DESCEUROS")).ToString("#,##0.00")) & ",  " & _
                " Total=" & NegFichas.FormatoSql(CDbl(dtCalculo.Rows(0)("TOTALLINEA")).ToString("#,##0.00")) & " " & _
                 " WHERE (ID" & pTablaLinDes & "=" & idLineaNuevo & " )"
            NegFichas.EjecutarSQL(cadenaSQL)

            ' The source line's ordered and pending quantities are written back only after the new
            ' order line has been rewritten.
            cadenaSQL = " UPDATE " & pTablaLinOri & "   SET CantPedida=" & NegFichas.FormatoSql(CantServida.ToString("#,##0.00")) & ",  " & _
                  " CantPtePedir=" & NegFichas.FormatoSql(CantPteServir.ToString("#,##0.00")) & ",  " & _
                  " idtipEstado" & pTablaLinOri & "=" & idTipEstado & _
                  " WHERE (ID" & pTablaLinOri & "=" & pidLinOri & " )"
            NegFichas.EjecutarSQL(cadenaSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPresupuestoPedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the new PedVentaLinea row so that it begins with nothing served and its whole
    ''' Cantidad pending, whatever the source line recorded.
    ''' </summary>
    Private Sub EAPresupuestoPedidoVentas(ByVal pidLinDest As Integer)
        Try
            cadenaSQL = " UPDATE PedVentaLinea   SET CantServida=0,  CantPteServir=Cantidad " & _
                        " WHERE (idPedVentaLinea=" & pidLinDest & " )"
            NegFichas.EjecutarSQL(cadenaSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPresupuestoPedidoVentas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same reset to the new PedCompraLinea row created by the second InsertarLineas
    ''' overload.
    ''' </summary>
    Private Sub EAPedidoVentaCompra(ByVal pidLinDest As Integer)
        Try
            cadenaSQL = " UPDATE PedCompraLinea   SET CantServida=0,  CantPteServir=Cantidad " & _
                        " WHERE (idPedCompraLinea=" & pidLinDest & " )"
            NegFichas.EjecutarSQL(cadenaSQL)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EAPedidoVentaCompra", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the header to 1 while any of its lines still has line state 1, and to 2 once none has,
    ''' e.g. lines in states 2, 1 and 2 give 1.
    ''' </summary>
    Private Sub EstadoPedido(ByVal pTablaCabPedido As String, ByVal pTablaLinPedido As String, ByVal pidTablaCab As Integer)
        Try


            cadenaSQL = " SELECT idTipEstado" & pTablaLinPedido & "  FROM " & pTablaLinPedido & "  WHERE " & _
                        "(idTipEstado" & pTablaLinPedido & " =1) AND " & _
                        "(id" & pTablaCabPedido & " = " & pidTablaCab & ") "

            If NegFichas.EjecutarSelect(cadenaSQL).Rows.Count > 0 Then
                'estado parcial
                cadenaSQL = " UPDATE " & pTablaCabPedido & "  SET IDTIPESTADO" & pTablaCabPedido & "=1 " & _
                            " WHERE (ID" & pTablaCabPedido & "= " & pidTablaCab & ") "

            Else
                'estado facturado
                cadenaSQL = " UPDATE " & pTablaCabPedido & "  SET IDTIPESTADO" & pTablaCabPedido & "=2 " & _
                            " WHERE (ID" & pTablaCabPedido & "= " & pidTablaCab & ") "
            End If

            NegFichas.EjecutarSQL(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstadoPedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same test with other codes: any line of the header in state 3 sets the header to
    ''' 4, and none sets it to 3.
    ''' </summary>
    Private Sub EstadoPresupuesto(ByVal pTablaCabPedido As String, ByVal pTablaLinPedido As String, ByVal pidTablaCab As Integer)
        Try


            cadenaSQL = " SELECT idTipEstado" & pTablaLinPedido & "  FROM " & pTablaLinPedido & "  WHERE " & _
                        "(idTipEstado" & pTablaLinPedido & " =3) AND " & _
                        "(id" & pTablaCabPedido & " = " & pidTablaCab & ") "

            If NegFichas.EjecutarSelect(cadenaSQL).Rows.Count > 0 Then
                'estado parcial
                cadenaSQL = " UPDATE " & pTablaCabPedido & "  SET IDTIPESTADO" & pTablaCabPedido & "=4 " & _
                            " WHERE (ID" & pTablaCabPedido & "= " & pidTablaCab & ") "

            Else
                'estado facturado
                cadenaSQL = " UPDATE " & pTablaCabPedido & "  SET IDTIPESTADO" & pTablaCabPedido & "=3 " & _
                            " WHERE (ID" & pTablaCabPedido & "= " & pidTablaCab & ") "
            End If

            NegFichas.EjecutarSQL(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EstadoPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one PrsSeguimiento row holding a new id, the source and destination line ids, the
    ''' AlVentaLin line id, pDestino and the quantity. VALUES is positional, so the table's column
    ''' order must match this list; single quotes in pDestino are doubled, e.g. a'b becomes a''b.
    ''' </summary>
    Protected Sub InsertarSeguimiento(ByVal pDestino As String, ByVal pidPrsLinOri As Integer, ByVal pidPrsLineaDest As Integer, _
                                        ByVal pidAlVentaLin As Integer, ByVal pCantidad As Double)
        ' The id is computed outside the Try, so a failure here propagates to the caller.
        Dim idTablaSeguimiento As Integer = NegFichas.CalcularIdMaximo("PrsSeguimiento")
        Try
            cadenaSQL = " INSERT INTO PRSSEGUIMIENTO   VALUES (" & _
                                idTablaSeguimiento & ", " & _
                                pidPrsLinOri & "," & _
                                pidPrsLineaDest & ",  " & _
                                pidAlVentaLin & ", " & _
                                "'" & Replace(pDestino, "'", "''") & "',  " & _
                                NegFichas.FormatoSql(pCantidad) & "  )"
            NegFichas.EjecutarSQL(cadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarSeguimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
