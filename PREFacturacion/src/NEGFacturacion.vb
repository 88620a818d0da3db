' Turns a set of selected appointments into sales invoices and marks the billed appointments as
' received and confirmed. The constructor records the grouping mode, own bank, concept list and
' dates. ejecutarFacturacion then either makes one flat-fee invoice per selected row, or groups
' rows by billable entity and sends each entity to a breakdown routine chosen by that entity's
' configured billing system. Each breakdown follows the same order: load address and bank, settle
' the IVA mode, load payment and IVA data, create and save the header, create and save lines while
' linking concepts and updating appointments, then recompute and update the header totals. One
' header object and one line object are reused for every invoice and line, so each step overwrites
' what the previous invoice left in them.
Option Explicit On

Imports NEGFichas
Imports NEGGeneral.General

''' <summary>
''' Holds all state for one billing run. Call ejecutarFacturacion after construction, because every
''' breakdown relies on the fields the constructor fills.
''' </summary>
Public Class NEGFacturacion

    ''' <summary>
    ''' Only ever compared against IGUALADO in this class. That value takes the flat-fee path and
    ''' skips building cadenaIDCitasSel; all other values follow the same entity-driven path.
    ''' </summary>
    Private agrupacion As tipFacturacion
    ''' <summary>
    ''' Set by cargarDesgloseIVA. The per-patient path sets CABECERA (0), and the flat-fee path keeps
    ''' the default CABECERA (0).
    ''' </summary>
    Private desgloseIVA As tipDesgloseIVA
    'Objetos
    Private oFaVenta As New FaVenta
    ''' <summary>
    ''' Shared line object. crearFacturaLineas fills it, the caller saves it, and its ids are then
    ''' written to AGECONCEPTO. CargarInformacionPagoIVA also sets its idTipIva, so lines built
    ''' afterwards carry the IVA type of the current payer.
    ''' </summary>
    Private oFaVentaLin As New FaVentaLin
    'Variables Generales
    Private SQL As String
    'Objetos NEG
    Private ngFicha As New NEGFichas.General
    ''' <summary>
    ''' Supplies the line, header and subtotal calculations. Results come back as one-row tables
    ''' whose columns are read by name.
    ''' </summary>
    Private ngFinanciero As New NEGFichas.Financiero

    ''' <summary>
    ''' IVA percentage of the payer's IVA type, set by CargarInformacionPagoIVA. It feeds each line
    ''' in LINEA mode and the header in CABECERA mode during recalcularFactura.
    ''' </summary>
    Private IVAPorcen As Double
    ''' <summary>
    ''' Sum of line IVA for the current invoice, filled only in LINEA mode by recalcularFactura.
    ''' </summary>
    Private IVAEuros As Double
    ''' <summary>
    ''' Subtotal of the saved lines of the current invoice, returned by CalcularSubTotalFactura.
    ''' Both header calculations start from it.
    ''' </summary>
    Private SubtotalLINEAS As Double
    'Variables Comunes
    Private FechaINI As String
    Private FechaFIN As String
    Private FechaFACTURA As String
    ''' <summary>
    ''' The caller's selected rows. Several breakdown methods change its DefaultView.RowFilter, so
    ''' each method that reads DefaultView sets its own filter first. DataTable.Select calls on it
    ''' do not use that filter.
    ''' </summary>
    Private dtCitasSel As New DataTable
    Private cadenaIDCitasSel As String = ""
    ''' <summary>
    ''' Comma-separated concept ids from the caller. devolverConceptosCita places it verbatim inside
    ''' an SQL IN list, so only these concepts of an appointment are billed.
    ''' </summary>
    Private cadenaIDConceptosSel As String = ""
    ''' <summary>
    ''' Own bank id and description, written to FAVENTAANEXO for each invoice by crearFaVentaAnexo.
    ''' </summary>
    Private idBancoPropio As Integer 'Id. del banco propio
    Private DescBancoPropio As String 'Descripcion del banco propio

    'enumerados
    Public Enum tipFacturacion
        ENTIDAD = 0
        ENTIDAD_PACIENTE = 1
        PACIENTE = 2
        ENTIDAD_EMPRESA = 3
        ENTIDAD_TRATAMIENTOCERRADO = 4
        ENTIDAD_TRATAMIENTO = 5
        IGUALADO = 6
    End Enum

    ''' <summary>
    ''' These values match idTipAplicacionIVA in EntCnfFactura, which cargarDesgloseIVA converts
    ''' straight to this type: 0 puts IVA on the header, 1 on each line.
    ''' </summary>
    Public Enum tipDesgloseIVA
        CABECERA = 0
        LINEA = 1
    End Enum

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Setup errors are shown and swallowed, so a failed setup still returns an object.
    ''' pFechaFactura must be a string CDate can parse in the current culture. pdtCitasSel needs an
    ''' idAgecita column unless the grouping is IGUALADO.
    ''' </summary>
    Public Sub New(ByVal ptipoAgrupacion As tipFacturacion, ByVal pidCfgContador As Integer, ByVal poFaVenta As FaVenta, ByVal pFechaFactura As String, ByVal pFechaINI As String, ByVal pFechaFIN As String, ByVal pdtCitasSel As DataTable, ByVal pidBancoPropio As Integer, ByVal pDesBancoPropio As String, ByVal pcadenaIDConceptosSel As String)

        Try
            ' The caller's FaVenta becomes the header for every invoice in the run. Fields set
            ' here carry into each header unless a breakdown overwrites them.
            oFaVenta = poFaVenta
            idBancoPropio = pidBancoPropio
            DescBancoPropio = pDesBancoPropio
            agrupacion = ptipoAgrupacion
            cadenaIDConceptosSel = pcadenaIDConceptosSel
            camposComunes(pidCfgContador, pFechaFactura, pFechaINI, pFechaFIN, pdtCitasSel)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "PROCESO FACTURAR"
    ''' <summary>
    ''' Entry point, meant to be called once per instance. Breakdown errors are caught and shown
    ''' inside the breakdowns, so a run can finish for some entities while others fail.
    ''' </summary>
    Public Sub ejecutarFacturacion()

        Try
            If agrupacion = tipFacturacion.IGUALADO Then
                recorrerIgualados(dtCitasSel)
            Else
                recorrerEntidadesDiferentes(dtCitasSel)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ejecutarFacturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "RECORRERS"
    Private Sub recorrerEntidadesDiferentes(ByVal pdtCitasSel As DataTable)

        Try


            ' ToTable(True, ...) builds a distinct list of entity ids once, before the loop.
            ' Filters that the breakdowns set inside the loop do not change which entities are
            ' visited.
            For Each dr As DataRow In dtCitasSel.DefaultView.ToTable(True, "idEntFacturable").Rows
                ' The cases are idTipSistemaFacturacionReal values. -1 (a configuration problem)
                ' or 0 (the lookup raised an exception) falls to Case Else. Cases 5 and 6 share
                ' one routine; case 6 passes pCerrado True, which adds the idTipAgecita=4 filter.
                Select Case devolverTipoSistemaFacturacion(dr("idEntFacturable"))
                    Case 1
                        desglosePorPaciente(dr("idEntFacturable"))
                    Case 2
                        desglosePorPacienteyDiagnostico(dr("idEntFacturable"))
                    Case 3
                        desglosePorEmpresaFinal(dr("idEntFacturable"))
                    Case 4
                        desglosePorEntidadFacturable(dr("idEntFacturable"))
                    Case 5
                        desglosePorEntidadTratamiento(dr("idEntFacturable"), False)
                    Case 6
                        desglosePorEntidadTratamiento(dr("idEntFacturable"), True)
                    Case Else
                        ' For -1, devolverTipoSistemaFacturacion has already shown its own reason;
                        ' this is a second notice.
                        MessageBox.Show("El sistema de facturación de la entidad: " & devolderNombreEntidad(dr("idEntFacturable")) & ", no es válido." & Chr(13) & Chr(10) & "No se creará ninguna factura para esta entidad.", "Comprobar sistema facturación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Select

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "recorrerEntidadesDiferentes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Flat-fee mode bills every selected row through desglosePorPacienteIgualado, with no grouping
    ''' by billable entity.
    ''' </summary>
    Private Sub recorrerIgualados(ByVal pdtCitasSel As DataTable)
        Try
            desglosePorPacienteIgualado()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "recorrerIgualados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "CAMPOS COMUNES"
    ''' <summary>
    ''' Builds the id list only for non-flat-fee modes, then fixes the header's initial state, its
    ''' counter and its date.
    ''' </summary>
    Private Sub camposComunes(ByVal pidCfgContador As Integer, ByVal pFechaFactura As String, ByVal pFechaINI As String, ByVal pFechaFIN As String, ByVal pdtCitasSel As DataTable)
        Try
            dtCitasSel = pdtCitasSel

            If agrupacion <> tipFacturacion.IGUALADO Then

                For Each dr As DataRow In dtCitasSel.Rows
                    cadenaIDCitasSel = cadenaIDCitasSel & dr("idAgecita") & ","
                Next
                ' Rows with idAgecita 10, 11 and 12 build "10,11,12,"; the Substring drops the
                ' trailing comma, leaving "10,11,12".
                cadenaIDCitasSel = cadenaIDCitasSel.Substring(0, cadenaIDCitasSel.Length - 1)

            End If

            ' Each header starts with state 0 and the caller's counter configuration.
            ' crearNumOficial later draws the official number from that counter.
            oFaVenta.idTipEstadoFaVenta = 0
            oFaVenta.idCfgContador = pidCfgContador
            oFaVenta.Fecha = CDate(pFechaFactura)
            FechaINI = pFechaINI
            FechaFIN = pFechaFIN
            FechaFACTURA = pFechaFactura
        Catch ex As Exception
            MessageBox.Show(ex.Message, "camposComunes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "ACTUALIZAR ESTADO CITAS"
    ''' <summary>
    ''' Links one concept to the line just saved and sets RECEPCIONADA and CONFIRMAR on its
    ''' appointment. When an appointment has several concepts, the appointment update runs once per
    ''' concept and writes the same values each time.
    ''' </summary>
    Private Sub actualizarCitas(ByVal pidAgeConcepto As Integer, ByVal idAgecita As Integer, ByVal idFaventa As Integer, ByVal idFaventaFila As Integer)

        Try
            SQL = " UPDATE AGECONCEPTO SET  IDFAVENTA= " & idFaventa & ",IDFAVENTALIN=" & idFaventaFila & "  WHERE IDAGECONCEPTO=" & pidAgeConcepto & ""
            ngFicha.EjecutarSQL(SQL, tipoAcceso.escritura)

            SQL = " UPDATE AGECITA SET  RECEPCIONADA=1, CONFIRMAR=1  WHERE IDAGECITA=" & idAgecita & ""
            ngFicha.EjecutarSQL(SQL, tipoAcceso.escritura)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "actualizarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike actualizarCitas, this links every AGECONCEPTO row of the appointment, whatever its
    ''' concept, to the single given line.
    ''' </summary>
    Private Sub actualizarCitasIgualados(ByVal idAgecita As Integer, ByVal idFaventa As Integer, ByVal idFaventaFila As Integer)
        Try

            SQL = " UPDATE AGECONCEPTO SET  IDFAVENTA= " & idFaventa & ",IDFAVENTALIN=" & idFaventaFila & "  WHERE idAgecita=" & idAgecita & ""
            ngFicha.EjecutarSQL(SQL, tipoAcceso.escritura)

            SQL = " UPDATE AGECITA SET  RECEPCIONADA=1, CONFIRMAR=1  WHERE IDAGECITA=" & idAgecita & ""
            ngFicha.EjecutarSQL(SQL, tipoAcceso.escritura)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "actualizarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "RECALCULAR FACTURA"
    ''' <summary>
    ''' Must run after all lines of the current invoice are saved, because the subtotal is read for
    ''' the saved lines by idFaVenta. It then writes the totals and calls Update on the header that
    ''' crearFacturaCabecera already saved.
    ''' </summary>
    Private Sub recalcularFactura()

        Try
            Dim dt As New DataTable


            'Consulto el valor de los conceptos para calcular el importe de la factura
            With oFaVenta

                SubtotalLINEAS = ngFinanciero.CalcularSubTotalFactura("FAVENTA", "FAVENTALIN", .idFaVenta)
                Select Case desgloseIVA
                    Case tipDesgloseIVA.CABECERA
                        ' CABECERA: IVA is computed once for the whole invoice from IVAPorcen, and
                        ' the header's IVA amount comes from the result.
                        dt = ngFinanciero.CalcularCabeceraFinanciero(SubtotalLINEAS, .DescPor, IVAPorcen, .RecargEquivPor, .RecargFinanPor, .DescProPagoPor, 0)
                        .IvaEuros = dt.Rows(0)("IVAEUROS")

                    Case tipDesgloseIVA.LINEA
                        ' LINEA: the IVA already stored on the lines is summed first and passed
                        ' in, with 0 in the IVA percentage argument.
                        IVAEuros = ngFinanciero.CalcularIVAFacturaLinea("FAVENTA", "FAVENTALIN", .idFaVenta)
                        dt = ngFinanciero.CalcularCabeceraFinancieroFacCompra(IVAEuros, SubtotalLINEAS, .DescPor, 0, .RecargEquivPor, .RecargFinanPor, .DescProPagoPor, 0)
                        'Asigno valor 0 en el iva euros porque en este caso el iva esta por linea de factura.
                        .IvaEuros = 0
                End Select

                ' Both branches return the same columns, so these assignments are shared. IRPF is
                ' always written as 0 here.
                .SubTotal = dt.Rows(0)("SUBTOTAL")
                .BaseImponible = dt.Rows(0)("BASEIMPONIBLE")
                .Total = dt.Rows(0)("TOTALCAB")
                .DescEur = dt.Rows(0)("DESCEUROS")
                .DescProPagoEur = dt.Rows(0)("PROPAGOEUROS")
                .IRPFEur = 0
                .idTipIRPF = 0
                .TotalSinRetencion = dt.Rows(0)("TOTALSINRETENCION")
                .RecargFinanEur = dt.Rows(0)("RFEUROS")
                .RecargEquivEur = dt.Rows(0)("REEUROS")
                'Guardamos el registro
                .Update()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "recalcularFactura", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "FACTURAR RECORRER LINEAS"
    ''' <summary>
    ''' Only the first row's idAgecita is used. Each concept of that appointment listed in
    ''' cadenaIDConceptosSel becomes its own line, every one with order 1.
    ''' </summary>
    Private Sub recorrerFacturaLineas(ByVal pdtFilasCitas() As DataRow)
        Dim dtConceptos As New DataTable

        Try

            dtConceptos = devolverConceptosCita(pdtFilasCitas(0)("idAgecita"))

            For Each drConceptos As DataRow In dtConceptos.Rows()

                With drConceptos

                    ' Price and description come from the entity-concept relation returned by
                    ' devolverConceptosCita, not from the selected rows.
                    crearFacturaLineas(.Item("idCntFacturable"), .Item("idEntFacturable"), 1, .Item("Precio"), .Item("Descripcion"))


                    ' The line must be saved before actualizarCitas so that AGECONCEPTO is given
                    ' the ids of a stored line.
                    oFaVentaLin.Save()
                    actualizarCitas(.Item("idAgeConcepto"), pdtFilasCitas(0)("idAgecita"), oFaVentaLin.idFaVenta, oFaVentaLin.idFaVentaLin)

                End With


            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearFacturaCacecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "FACTURAR CABECERA"

    ''' <summary>
    ''' Draws the next official number from the header's counter. It runs once per invoice, so each
    ''' invoice consumes one number.
    ''' </summary>
    Private Sub crearNumOficial()

        oFaVenta.NumOficial = ngFicha.Contador(oFaVenta.idCfgContador, "FAVENTA")

    End Sub

    Private Sub crearFacturaCabecera()
        Try

            ' Each invoice gets a new id here before the shared header object is saved, so
            ' successive invoices in a run do not share an idFaVenta.
            oFaVenta.idFaVenta = ngFicha.CalcularIdMaximo("FAVENTA", tipoAcceso.escritura)

            crearNumOficial()

            'Guardamos la informacion de la cabecera
            oFaVenta.Save()
            'Creamos el registro en FAVENTAANEXO
            crearFaVentaAnexo()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearFacturaCacecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Unlike the other handlers, this one rethrows after showing the message. The calling
            ' breakdown then stops at its own Catch instead of adding lines to a header that was
            ' not saved.
            Throw
        End Try
    End Sub
#End Region

#Region "FACTURAR LINEAS"
    ''' <summary>
    ''' Fills the shared line object for one unit at pPrecio with no discount and attaches it to the
    ''' current header. It does not save the line; the caller does.
    ''' </summary>
    Private Sub crearFacturaLineas(ByVal pidConcepto As Integer, ByVal pidEntidad As Integer, ByVal pidNumLin As Integer, ByVal pPrecio As Double, ByVal desConcepto As String)
        Dim dt As New DataTable

        Try

            oFaVentaLin.idFaVenta = oFaVenta.idFaVenta
            oFaVentaLin.idFaVentaLin = ngFicha.CalcularIdMaximo("FAVENTALIN", tipoAcceso.escritura)
            oFaVentaLin.Cantidad = 1
            oFaVentaLin.DescPor = 0
            oFaVentaLin.idCntFacturable = pidConcepto
            oFaVentaLin.PreUni = pPrecio
            oFaVentaLin.Orden = pidNumLin
            oFaVentaLin.DesLinea = desConcepto
            With oFaVentaLin

                ' CABECERA: line totals are computed without IVA and the line's IVA is 0. LINEA:
                ' the overload taking IVAPorcen returns the line's IVA, so IVAPorcen must already
                ' hold the current payer's percentage.
                If desgloseIVA = tipDesgloseIVA.CABECERA Then
                    dt = ngFinanciero.CalcularLineaFinanciero(.Cantidad, .PreUni, .DescPor, Financiero.Entidad.FAVENTAS)
                    oFaVentaLin.IVAEuros = 0
                Else
                    dt = ngFinanciero.CalcularLineaFinanciero(.Cantidad, .PreUni, .DescPor, IVAPorcen, Financiero.Entidad.FAVENTAS)
                    oFaVentaLin.IVAEuros = dt.Rows(0)("IVAEUROS")
                End If

                oFaVentaLin.Subtotal = dt.Rows(0)("SUBTOTAL")
                oFaVentaLin.DescEur = dt.Rows(0)("DESCEUROS")
                oFaVentaLin.Total = dt.Rows(0)("TOTALLINEA")

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearFacturaLineas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#End Region

#End Region

#Region "GESTION PACIENTE IGUALADO"
    ''' <summary>
    ''' Flat-fee mode makes one invoice per selected row, not per patient. The patient is the payer,
    ''' so their address, bank and payment data are used and no billable entity is set. Each row
    ''' needs the columns idPaciente, idCntFacturable, Importe and Concepto.
    ''' </summary>
    Private Sub desglosePorPacienteIgualado()

        Dim dt As New DataTable

        Try
            Dim idpac As Integer
            Dim idPacIgualado As Integer
            For Each drCitaSel As DataRow In dtCitasSel.Rows
                idpac = drCitaSel("idPaciente")
                idPacIgualado = idpac
                CargarInformacionDomicilioBanco(idPacIgualado, False)
                CargarInformacionPagoIVA(idPacIgualado, False)

                oFaVenta.idPaciente = idPacIgualado
                oFaVenta.PacientePrivado = True
                oFaVenta.idEntFacturable = 0
                crearFacturaCabecera()

                idpac = drCitaSel("idPaciente")

                ' The single line takes the row's Importe and Concepto directly, with entity -1
                ' and order 1.
                crearFacturaLineas(drCitaSel("idCntFacturable"), -1, 1, drCitaSel("Importe"), drCitaSel("Concepto"))
                oFaVentaLin.Save()

                recalcularFactura()

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorPacienteIgualado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the patient itself when its active PacIgualado row is marked principal, otherwise
    ''' the principal patient that row points to. Any count other than exactly one active row shows
    ''' a notice and returns -1.
    ''' </summary>
    Private Function devolverPacienteIgualadoPrincipal(ByVal pidPaciente As Integer) As Integer
        Dim dt As New DataTable

        Try
            ' PREGUNTO AL USUARIO EL PACIENTE PRINCIPAL 

            SQL = " SELECT " & _
                         "     CASE " & _
                         vbTab & "WHEN PRINCIPAL=1 THEN IDPACIENTE " & _
                         " " & vbTab & "        WHEN PRINCIPAL=0 THEN IDPACIENTEPRINCIPAL "
            SQL &= "   END AS IDPACIENTE " & _
                        " FROM " & _
                        " PacIgualado " & _
                        " WHERE ACTIVO=1 AND idPaciente=" & pidPaciente
            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)
            If dt.Rows.Count = 1 Then
                Return dt.Rows(0)(0)
            Else
                'Mensaje de Error
                devolderNombrePaciente(pidPaciente)
                MessageBox.Show("El paciente: " & devolderNombrePaciente(pidPaciente) & "no tiene activo los datos de igualado.", "Facturacion paciente igualado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverPacienteIgualadoPrincipal", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function


    ''' <summary>
    ''' Returns the concept, description and amount only when the patient has exactly one
    ''' PacIgualado row, active or not. Otherwise the function ends without a Return and yields
    ''' Nothing.
    ''' </summary>
    Private Function devolverImportePacienteIgualado(ByVal pidPaciente As Integer) As DataTable
        Dim dt As New DataTable

        Try


            SQL = " SELECT  idCntFacturable,DesCntFacturable,Importe " & _
                  " FROM  PacIgualado " & _
                  " WHERE idPaciente=" & pidPaciente
            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

            If dt.Rows.Count = 1 Then
                Return dt

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverImportePacienteIgualado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' True when at least one active PacIgualado row covers pFechaCita: FecInicio on or before it,
    ''' and FecFin either null or on or after it. Quotes in the date string are doubled before
    ''' embedding. When nothing matches, a notice is shown and the result is False.
    ''' </summary>
    Private Function comprobarFechasPacienteIgualado(ByVal pidPaciente As Integer, ByVal pFechaCita As String) As Boolean
        Dim dt As New DataTable

        Try
            SQL = "  SELECT  COUNT(*) " & _
            " FROM " & _
            " PacIgualado " & _
            " WHERE (idPaciente=" & pidPaciente & ") AND (ACTIVO=1) AND ( " & _
            vbTab & vbTab & vbTab & "(FecInicio<='" & Replace(pFechaCita, "'", "''") & "' AND FecFin IS NULL) OR" & _
            " (FecInicio<='" & Replace(pFechaCita, "'", "''") & "' AND FecFin>='" & Replace(pFechaCita, "'", "''") & "')" & _
            " " & vbTab & vbTab & "     ) "


            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

            If dt.Rows.Count = 1 AndAlso CInt(dt.Rows(0)(0)) > 0 Then
                Return True
            Else
                MessageBox.Show("El paciente: " & devolderNombrePaciente(pidPaciente) & "no tiene activo los datos de igualado o las fechas no son correctas.", "Facturacion paciente igualado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarFechasPacienteIgualado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function
#End Region

#Region "CASUISTICAS DESGLOSE"

    ''' <summary>
    ''' Case 1: for the given entity, one invoice per distinct patient, addressed and billed to that
    ''' patient with idEntFacturable 0, even though the appointments belong to the entity.
    ''' </summary>
    Private Sub desglosePorPaciente(ByVal pidEntidad As Integer)

        ' The filter limits the distinct patient list to this entity. It is still in place when
        ' the method returns.
        dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad
        Try
            Dim idpac As Integer
            For Each drCitaSel As DataRow In dtCitasSel.DefaultView.ToTable(True, "idPaciente").Rows

                idpac = drCitaSel("idPaciente")
                CargarInformacionDomicilioBanco(drCitaSel("idPaciente"), False)
                ' Set here because this path never calls cargarDesgloseIVA, and
                ' CargarInformacionPagoIVA below uses it to decide where idTipIva goes.
                desgloseIVA = tipDesgloseIVA.CABECERA
                CargarInformacionPagoIVA(drCitaSel("idPaciente"), False)
                oFaVenta.idPaciente = drCitaSel("idPaciente")
                oFaVenta.PacientePrivado = True
                oFaVenta.idEntFacturable = 0
                crearFacturaCabecera()
                idpac = drCitaSel("idPaciente")
                Dim dr As DataRow

                ' Patient 7 with appointments 10 and 11 under entity 3 yields two rows. Each row's
                ' appointment rows are passed separately to recorrerFacturaLineas.
                For Each dr In dtCitasSel.Select("idPaciente=" & idpac & " AND idEntFacturable=" & pidEntidad)

                    recorrerFacturaLineas(dtCitasSel.Select("idAgeCita=" & dr("idAgeCita")))

                Next

                'Recalculos la cabecera
                recalcularFactura()

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Case 2: one invoice per patient, addressed and billed to the entity but with idPaciente set
    ''' to that patient. If validarNumExpediente fails, no invoice is made for this entity.
    ''' </summary>
    Private Sub desglosePorPacienteyDiagnostico(ByVal pidEntidad As Integer)
        Try

            'Validamos el Numero de Expedientes
            If Not validarNumExpediente(pidEntidad, dtCitasSel) Then Exit Sub

            Dim idpac As Integer
            dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad

            For Each dr As DataRow In dtCitasSel.DefaultView.ToTable(True, "idPaciente", "idEntFacturable").Rows
                ' Reapplied on every pass because the filter is cleared at the end of each
                ' iteration. The loop walks the distinct list taken before it started, so clearing
                ' does not change it.
                dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad
                'ID del Paciente
                idpac = dr("idPaciente")
                'Idoficial
                oFaVenta.idPaciente = idpac
                'IDEntfacturable
                oFaVenta.idEntFacturable = pidEntidad
                CargarInformacionDomicilioBanco(oFaVenta.idEntFacturable, True)
                ' Must come after idEntFacturable is set, because cargarDesgloseIVA reads it, and
                ' before CargarInformacionPagoIVA, which branches on the result.
                cargarDesgloseIVA()
                CargarInformacionPagoIVA(oFaVenta.idEntFacturable, True)
                crearFacturaCabecera()
                Dim dr2 As DataRow

                For Each dr2 In dtCitasSel.Select("idPaciente=" & idpac & " AND idEntFacturable=" & pidEntidad)

                    recorrerFacturaLineas(dtCitasSel.Select("idAgeCita=" & dr2("idAgeCita")))

                Next

                'Recalculos la cabecera
                recalcularFactura()
                dtCitasSel.DefaultView.RowFilter = ""

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Case 3: one invoice per distinct idTipEmpresa among the entity's appointments, billed to the
    ''' entity with idPaciente -1.
    ''' </summary>
    Private Sub desglosePorEmpresaFinal(ByVal pidEntidad As Integer)

        dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad
        Try
            Dim idTipEmpresa As Integer
            For Each drCitaSel As DataRow In dtCitasSel.DefaultView.ToTable(True, "idTipEmpresa", "idEntFacturable").Rows

                oFaVenta.idEntFacturable = pidEntidad
                CargarInformacionDomicilioBanco(oFaVenta.idEntFacturable, True)
                cargarDesgloseIVA()
                oFaVenta.idPaciente = -1
                CargarInformacionPagoIVA(oFaVenta.idEntFacturable, True)
                crearFacturaCabecera()
                ' Read after the header is created; it only chooses which appointments go into
                ' this invoice.
                idTipEmpresa = drCitaSel("idTipEmpresa")
                Dim dr As DataRow

                For Each dr In dtCitasSel.Select("idTipEmpresa=" & idTipEmpresa & " AND idEntFacturable=" & pidEntidad)

                    recorrerFacturaLineas(dtCitasSel.Select("idAgeCita=" & dr("idAgeCita")))

                Next

                'Recalculos la cabecera
                recalcularFactura()
                dtCitasSel.DefaultView.RowFilter = ""

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Case 4: a single invoice billed to the entity for all of its selected appointments. It uses
    ''' Select instead of the default view, so it sets and clears no filter.
    ''' </summary>
    Private Sub desglosePorEntidadFacturable(ByVal pidEntidad As Integer)

        Try
            oFaVenta.idEntFacturable = pidEntidad
            CargarInformacionDomicilioBanco(pidEntidad, True)
            'ID del Paciente
            oFaVenta.idPaciente = -1

            cargarDesgloseIVA()

            CargarInformacionPagoIVA(pidEntidad, True)

            crearFacturaCabecera()

            For Each dr As DataRow In dtCitasSel.Select("idEntFacturable=" & pidEntidad)

                recorrerFacturaLineas(dtCitasSel.Select("idAgeCita=" & dr("idAgeCita")))

            Next

            'Recalculos la cabecera
            recalcularFactura()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Cases 5 and 6: one invoice per idAgeTratamiento of the entity. Rows without a treatment are
    ''' excluded, and with pCerrado only rows whose idTipAgecita is 4 enter the treatment list.
    ''' </summary>
    Private Sub desglosePorEntidadTratamiento(ByVal pidEntidad As Integer, ByVal pCerrado As Boolean)
        ' Starts False and is only ever set to True, so once set it stays True for the rest of the
        ' method.
        Dim Puntero As Boolean = False 'Varible que cuando sea True quiere decir que existen citas a facturar, con lo que puedo generar la factura
        Dim idAgeTrat As Integer
        'Filtramos las citas que se van a desglosar
        If Not pCerrado Then
            dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad & " AND idAgeTratamiento IS NOT NULL"
        Else
            dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad & " AND idAgeTratamiento IS NOT NULL AND idTipAgecita=4"
        End If

        Try


            For Each drTratamiento As DataRow In dtCitasSel.DefaultView.ToTable(True, "idAgeTratamiento", "idEntFacturable").Rows


                oFaVenta.idEntFacturable = pidEntidad
                CargarInformacionDomicilioBanco(oFaVenta.idEntFacturable, True)
                cargarDesgloseIVA()
                oFaVenta.idPaciente = -1
                CargarInformacionPagoIVA(oFaVenta.idEntFacturable, True)
                crearFacturaCabecera()

                idAgeTrat = drTratamiento("idAgeTratamiento")

                ' Gathers this entity's rows for the current treatment; their header was created
                ' just above.
                Dim drCita() As DataRow = dtCitasSel.Select("idAgeTratamiento=" & idAgeTrat & " AND idEntFacturable=" & pidEntidad)

                Dim i As Integer


                For i = 0 To drCita.Length - 1
                    Dim dr2 As DataRow = drCita(i)
                    recorrerFacturaLineas(dtCitasSel.Select("idAgeCita=" & dr2("idAgeCita")))
                    Puntero = True
                Next

                dtCitasSel.DefaultView.RowFilter = ""
                If Puntero Then
                    'Recalculos la cabecera
                    recalcularFactura()
                End If

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "desglosePorEntidadTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Carga Informacion Entidad"
    ''' <summary>
    ''' Loads the payer's address and default bank into the header. With pEsEntFact it reads
    ''' EntDomicilio and EntBanco keyed by idEntFacturable, otherwise PacDomicilio and PacBanco
    ''' keyed by idPaciente. Missing data shows a notice and leaves empty text and -1 ids instead of
    ''' stopping the invoice.
    ''' </summary>
    Private Sub CargarInformacionDomicilioBanco(ByVal pidEntFact As Integer, ByVal pEsEntFact As Boolean)
        Dim dt As New DataTable
        Dim Entidad As String = "PacDomicilio"
        Dim EntidadBanco As String = "PacBanco"
        Dim Campo As String = "idPaciente"
        Dim NombreEntidad As String = ""

        Try
            If pEsEntFact Then
                Entidad = "EntDomicilio"
                EntidadBanco = "EntBanco"
                Campo = "idEntFacturable"
                NombreEntidad = "La entidad facturable: " & devolderNombreEntidad(pidEntFact) & " "
            Else
                NombreEntidad = "El paciente: " & devolderNombrePaciente(pidEntFact) & " "
            End If
            ' Only default addresses with idTipDomicilio 3 qualify. When several match, the first
            ' returned row is used, and its first column is taken as idDomicilio.
            dt = ngFicha.EjecutarSelect(" SELECT " & Entidad & ".*, TipProvincia.DesTipProvincia " & _
                                        " FROM " & Entidad & _
                                        " INNER JOIN       " & _
                                        "  TipProvincia ON TipProvincia.idTipProvincia = " & Entidad & ".idTipProvincia " & _
                                        " WHERE (" & Entidad & "." & Campo & " = " & pidEntFact & " AND " & _
                                        "           idTipDomicilio = 3 AND PREDETERMINADO=1 ) ", tipoAcceso.escritura)

            If dt.Rows.Count > 0 Then

                'domicilio
                oFaVenta.Direccion = dt.Rows(0)("Domicilio").ToString()

                'idDomicilio 
                oFaVenta.idDomicilio = CInt(dt.Rows(0)(0).ToString())
                oFaVenta.Poblacion = dt.Rows(0)("Poblacion").ToString()
                oFaVenta.CP = dt.Rows(0)("CP").ToString()
                oFaVenta.Provincia = dt.Rows(0)("DesTipProvincia").ToString()
            Else
                MessageBox.Show(NombreEntidad & "no tienen ningun domicilio de facturación", "Comprobar domicilio facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                oFaVenta.Direccion = ""
                oFaVenta.idDomicilio = -1
                oFaVenta.Poblacion = ""
                oFaVenta.CP = ""
                oFaVenta.Provincia = ""
            End If
            dt.Columns.Clear()

            ' The first column of the result comes from the bank table and is taken as idBanco;
            ' with several default banks, the first returned row wins.
            dt = ngFicha.EjecutarSelect(" SELECT " & EntidadBanco & ".*, TipBanco.DesTipBanco " & _
                                        " FROM  " & EntidadBanco & _
                                        " INNER JOIN        TipBanco ON TipBanco.idTipBanco = " & EntidadBanco & ".idTipBanco " & _
                                        " WHERE (" & EntidadBanco & "." & Campo & " = " & pidEntFact & " AND " & _
                                        "        Predeterminado=1 AND PREDETERMINADO=1 ) ", tipoAcceso.escritura)
            If dt.Rows.Count > 0 Then

                'idBanco
                oFaVenta.idBanco = CInt(dt.Rows(0)(0).ToString())
            Else
                MessageBox.Show(NombreEntidad & "no tiene ningun banco como predeterminado", "Comprobar banco", MessageBoxButtons.OK, MessageBoxIcon.Information)
                oFaVenta.idBanco = -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformacionEntidadFacturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Not wrapped in Try, so a failing query goes to the calling breakdown's handler. The entity
    ''' is read from oFaVenta.idEntFacturable, which must be set first. A missing configuration
    ''' falls back to CABECERA after a notice.
    ''' </summary>
    Private Sub cargarDesgloseIVA()

        Dim dt As New Data.DataTable

        SQL = "SELECT   idTipAplicacionIVA " & _
                  "FROM     EntCnfFactura " & _
                  "WHERE    idEntFacturable = " & oFaVenta.idEntFacturable & ""

        dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

        If dt.Rows.Count > 0 Then
            desgloseIVA = dt.Rows(0)(0)
        Else
            MessageBox.Show("La entidad financiera: " & devolderNombreEntidad(oFaVenta.idEntFacturable) & " no tiene configurado el tipo de desglose del IVA. " & Chr(13) & Chr(10) _
                            & "Se creará la factura con IVA por total de factura.", "Entidad Financiera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            desgloseIVA = tipDesgloseIVA.CABECERA
        End If


    End Sub

    ''' <summary>
    ''' Looks up a concept's price for an entity and writes the concept description onto the shared
    ''' line object as a side effect. CInt rounds half to even, so 12.5 gives 12 and 13.5 gives 14.
    ''' A missing price shows a notice and returns 0.
    ''' </summary>
    Private Function precioConcepto(ByVal pidConcepto As Integer, ByVal pidEntidad As Integer) As Integer
        Dim dt As New DataTable

        SQL = "SELECT RlEntCnt.Precio, CntFacturable.Descripcion " & _
                " FROM RlEntCnt INNER JOIN        CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable " & _
                " WHERE (idCntFacturable = " & pidConcepto & ") AND (idEntFacturable = " & pidEntidad & ")"
        dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

        If dt.Rows.Count > 0 Then
            oFaVentaLin.DesLinea = dt.Rows(0)(1).ToString()
            Return CInt(dt.Rows(0)(0))
        Else
            MessageBox.Show("La entidad facturable " & pidEntidad & " no tiene configurado un precio para el concepto " & pidConcepto & "", "precioConcepto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Loads payment form, payment condition, payment day and IVA data for the payer from EntAnexo
    ''' or PacAnexo. It must run after desgloseIVA is settled for the current invoice.
    ''' </summary>
    Private Sub CargarInformacionPagoIVA(ByVal pidEntFact As Integer, ByVal pEsEntFact As Boolean)
        Dim dt As New DataTable
        Dim Entidad As String = "PacAnexo"
        Dim Campo As String = "idPaciente"

        Try
            If pEsEntFact Then
                Entidad = "EntAnexo"
                Campo = "idEntFacturable"
            Else


            End If
            dt = ngFicha.EjecutarSelect(" SELECT idTipFormaPago, idCnPago, idTipDiaPago,ValorReal,TipIva.idTipIva " & _
                                        " FROM  " & Entidad & " INNER JOIN TipIva ON " & Entidad & ".idTipIva = TipIva.idTipIva " & _
                                        "WHERE (" & Campo & " = " & pidEntFact & ")", tipoAcceso.escritura)

            If dt.Rows.Count > 0 Then

                'Forma de Pago 
                oFaVenta.idTipFormaPago = CInt(dt.Rows(0)("idTipFormaPago").ToString())
                'Condicion Pago 
                oFaVenta.idCnPago = CInt(dt.Rows(0)("idCnPago").ToString())
                'dia de pago
                oFaVenta.idTipDiaPago = CInt(dt.Rows(0)("idTipDiaPago").ToString())
                'valor del iva 
                IVAPorcen = dt.Rows(0)("ValorReal")
                ' CABECERA puts the IVA type on the header and clears it on the line object. LINEA
                ' does the reverse, so lines built afterwards carry the type.
                If desgloseIVA = tipDesgloseIVA.CABECERA Then
                    oFaVenta.idTipIva = CInt(dt.Rows(0)("idTipIva").ToString())
                    oFaVentaLin.idTipIva = Nothing
                Else
                    oFaVentaLin.idTipIva = CInt(dt.Rows(0)("idTipIva").ToString())
                    oFaVenta.idTipIva = Nothing
                End If
            Else
                If Campo = "idPaciente" Then
                    MessageBox.Show("El paciente: " & devolderNombrePaciente(pidEntFact) & " no tiene forma de pago, ni tipo de iva asociados", "CargarInformacionPagoIVA", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("La entidad financiera: " & devolderNombreEntidad(pidEntFact) & " no tiene forma de pago, ni tipo de iva asociados", "CargarInformacionPagoIVA", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
                ' Assigning Nothing sets each of these to its type's default, so the ids and
                ' IVAPorcen become 0.
                oFaVentaLin.idTipIva = Nothing
                oFaVenta.idTipIva = Nothing
                oFaVenta.idTipFormaPago = Nothing
                oFaVenta.idCnPago = Nothing
                oFaVenta.idTipDiaPago = Nothing
                IVAPorcen = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformacionPago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Funcion que comprueba el tipo de sistema de facturacion de una entidad"
    ''' <summary>
    ''' Returns the entity's idTipSistemaFacturacionReal, which recorrerEntidadesDiferentes maps to
    ''' a breakdown. Exactly one configuration row with a non-zero value is required; otherwise a
    ''' notice is shown and -1 is returned.
    ''' </summary>
    Private Function devolverTipoSistemaFacturacion(ByVal pidEntidad As Integer) As Integer
        Dim dt As New DataTable

        Try
            SQL = " SELECT TipSistemaFacturacion.idTipSistemaFacturacionReal,EntFacturable.RazonSocial " & _
                    " FROM   EntCnfFactura INNER JOIN " & _
                    "        TipSistemaFacturacion ON EntCnfFactura.idTipSistemaFacturacion = TipSistemaFacturacion.idTipSistemaFacturacion INNER JOIN " & _
                    "        EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable" & _
                    " WHERE  (EntCnfFactura.idEntFacturable =" & pidEntidad & ")"

            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

            If dt.Rows.Count = 1 Then
                ' A configured system whose real value is 0 is reported as undefined.
                If dt.Rows(0)("idTipSistemaFacturacionReal") = 0 Then
                    MessageBox.Show("La entidad facturable: " & dt.Rows(0)(1) & " no tiene definido un sistema de facturación", "Comprobar sistema de facturación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return -1
                Else
                    Return dt.Rows(0)(0)
                End If
            ElseIf dt.Rows.Count = 0 Then
                MessageBox.Show("La entidad facturable: " & devolderNombreEntidad(pidEntidad) & " no tiene definido un sistema de facturación", "Comprobar sistema de facturación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return -1
            ElseIf dt.Rows.Count > 1 Then
                MessageBox.Show("La entidad facturable: " & dt.Rows(0)(1) & " tiene definidos mas de un sistema de facturación", "Comprobar sistema de facturación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverSistemaFacturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function
#End Region

#Region "Funcion que comprueba el Numero de expediente"
    ''' <summary>
    ''' Checks only entities whose idTipSistemaFacturacion (not the Real column) is 8. It requires
    ''' at least one of the entity's rows to have a non-empty NumExpediente, and each patient to use
    ''' a single case number.
    ''' </summary>
    Private Function validarNumExpediente(ByVal pidEntidad As Integer, ByVal dtCitas As DataTable) As Boolean
        Dim dt As New DataTable
        Dim Mensaje As String
        Dim Resultado As Boolean = True

        Try
            SQL = " SELECT TipSistemaFacturacion.idTipSistemaFacturacion,EntFacturable.RazonSocial " & _
                    " FROM   EntCnfFactura INNER JOIN " & _
                    "        TipSistemaFacturacion ON EntCnfFactura.idTipSistemaFacturacion = TipSistemaFacturacion.idTipSistemaFacturacion INNER JOIN " & _
                    "        EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable" & _
                    " WHERE  (EntCnfFactura.idEntFacturable =" & pidEntidad & ")"

            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

            ' Rows(0) is read before the row count is checked. With no configuration row this
            ' throws, the Catch reports it, and the function returns False, so the caller skips
            ' the entity.
            Mensaje = "No se puede realizar la facturación para la entidad:" & dt.Rows(0)(1) & " porque:  " & _
                        Chr(13) & Chr(10) & Chr(13) & Chr(10)

            If dt.Rows.Count = 1 Then
                If dt.Rows(0)("idTipSistemaFacturacion") = 8 Then


                    ' The filter applies only to this entity's appointments, and is cleared again
                    ' before returning.
                    dtCitasSel.DefaultView.RowFilter = "idEntFacturable=" & pidEntidad & " AND NumExpediente<>''"
                    If dtCitasSel.DefaultView.Count = 0 Then
                        Resultado = False
                        Mensaje &= "    - Las citas no tienen un nº de expediente."
                    ElseIf dtCitasSel.DefaultView.ToTable(True, "idPaciente", "idEntFacturable", "NumExpediente").Rows.Count > dtCitasSel.DefaultView.ToTable(True, "idPaciente", "idEntFacturable").Rows.Count Then
                        Resultado = False
                        Mensaje &= "    - Las citas tienen varios nº de expediente diferentes."
                    End If

                End If
                If Not Resultado Then
                    MessageBox.Show(Mensaje, "Comprobar nº de expediente", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            ' Cleared on every path that gets past the query, including entities that are not type
            ' 8.
            dtCitasSel.DefaultView.RowFilter = ""

            Return Resultado


        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverSistemaFacturacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function
#End Region

#Region "Funcion que devuelve el nombre de la entidad"
    ''' <summary>
    ''' Returns the entity's RazonSocial, or "NO DEFINIDO" when no row matches. It is used only to
    ''' build notice text.
    ''' </summary>
    Private Function devolderNombreEntidad(ByVal pidEntidad As Integer) As String

        Try
            SQL = " SELECT RazonSocial " & _
                    " FROM     EntFacturable " & _
                    " WHERE   (idEntFacturable = " & pidEntidad & ")"

            Dim dt As DataTable = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)(0).ToString

            Else
                Return "NO DEFINIDO"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolderNombreEntidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Joins the first name and two surnames with spaces for notice text, or returns "NO DEFINIDO"
    ''' when the patient is not found.
    ''' </summary>
    Private Function devolderNombrePaciente(ByVal pidEntidad As Integer) As String

        Try
            SQL = " SELECT Nombre, Apellido1, Apellido2 " & _
                    " FROM     Paciente " & _
                    " WHERE   (idPaciente = " & pidEntidad & ")"

            Dim dt As DataTable = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)
            If dt.Rows.Count > 0 Then
                Return (dt.Rows(0)(0) & " " & dt.Rows(0)(1) & " " & dt.Rows(0)(2)).ToString

            Else
                Return "NO DEFINIDO"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolderNombreEntidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

#Region "DEVOLVER CONCEPTOS CITA"
    ''' <summary>
    ''' Returns the appointment's concepts, restricted to cadenaIDConceptosSel. Price, description
    ''' (RlEntCnt.Concepto) and idEntFacturable all come from the entity-concept relation each
    ''' concept points to.
    ''' </summary>
    Private Function devolverConceptosCita(ByVal pidAgecita As Integer) As DataTable
        Dim dt As New DataTable

        Try
            SQL = " SELECT   idAgeConcepto, RlEntCnt.idCntFacturable, RlEntCnt.idEntFacturable, RlEntCnt.Precio, RlEntCnt.Concepto AS Descripcion " & _
                    " FROM   AgeConcepto INNER JOIN " & _
                    "        RlEntCnt ON AgeConcepto.idRlEntCnt = RlEntCnt.idRlEntCnt " & _
                    " WHERE  AgeConcepto.idAgecita =" & pidAgecita & " AND AgeConcepto.idAgeConcepto IN (" & cadenaIDConceptosSel & ")"
            dt = ngFicha.EjecutarSelect(SQL, tipoAcceso.escritura)

            Return dt

        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverConceptosCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

#End Region

#End Region

#Region "INFORMACION BANCO PROPIO"
    ''' <summary>
    ''' Adds one FAVENTAANEXO row per invoice, linking the header just saved to the own bank given
    ''' to the constructor. Single quotes in the description are doubled before the value is
    ''' embedded.
    ''' </summary>
    Private Sub crearFaVentaAnexo()
        Dim idFaVentaAnexo As Integer
        Try

            idFaVentaAnexo = ngFicha.CalcularIdMaximo("FaVentaAnexo", tipoAcceso.escritura)

            SQL = "INSERT INTO FAVENTAANEXO (idFaVentaAnexo, idFaVenta, idEmpBanco, DesEmpBanco) " & _
                  "VALUES (  " & idFaVentaAnexo & "" & "" & _
                              "," & oFaVenta.idFaVenta & "" & _
                              "," & idBancoPropio & "" & _
                              ",'" & Replace(DescBancoPropio, "'", "''") & "')"
            ngFicha.EjecutarSQL(SQL, tipoAcceso.escritura)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearFaVentaAnexo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

End Class
