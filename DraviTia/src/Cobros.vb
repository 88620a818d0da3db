' For each invoice row chosen by the caller, the code reads the periods of the invoice's payment
' condition and inserts one collection record into GstCobro for every period. The constructor
' stores the source table name and the selected rows, and EjecutarProceso starts the run.
' RecorrerLineas collects the processed ids and passes each invoice to PeriodosCobro and then
' CrearCobros. FechasVencimientoCobros reuses the same period query and due-date calculation to
' build a text list of due dates without writing anything. Errors are shown in a message box and
' not rethrown, so the caller never receives an exception from these methods.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports NEGGeneral.General
Public Class Cobros
    Inherits GestionFacturas

#Region "Declaraciones"
    ''' <summary>
    ''' Each row must have a column named "id" plus tablaPrincipalOri holding an FaVenta id, because
    ''' PeriodosCobro filters on FaVenta.idFaVenta with that value.
    ''' </summary>
    Private dtFilasSeleccionadas As New DataTable
    ''' <summary>
    ''' Used only to build the id column name read from each selected row, for example "FaVenta"
    ''' gives column "idFaVenta".
    ''' </summary>
    Private tablaPrincipalOri As String
    Private tablaPrincipalDest As String
    Private idCabOri As Integer
    Private idCfgCampoDest As Integer
    Private idCabeceraNuevo As Integer
    ''' <summary>
    ''' Holds the comma-separated ids of every selected row after a run, for example "7,9", whether
    ''' or not collections were created for them.
    ''' </summary>
    Public cadenaidCabeceras As String
    ''' <summary>
    ''' Receives the registered invoice ids through RegistroidCabecerasInsertadas; RecorrerLineas
    ''' trims its final character once processing ends.
    ''' </summary>
    Public cadenaidCabecerasInsertadas As String
    ''' <summary>
    ''' A single SQL buffer shared by every query method, so each call overwrites the statement
    ''' built by the previous one.
    ''' </summary>
    Private cadenaSQL As String
    Private negFichaFinanciero As New NEGFichas.Financiero
    Private negFichaGeneral As New NEGFichas.General
    Private idCfgContador As Integer
    Private idCliente As Integer
    Private InsertarCabeceraOk As Boolean = False
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' These values must be set before EjecutarProceso runs, because RecorrerLineas reads all of
    ''' them; the parameterless constructor leaves them unset.
    ''' </summary>
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaPrincipalDest As String, ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer)
        'Obtenemos la tabla del origen
        MyBase.New()
        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaPrincipalDest = ptablaPrincipalDest
            dtFilasSeleccionadas = pdtFilaseleccionadas
            idCfgCampoDest = pidCfgCampoDest
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The public entry point for the whole collection-creation run.
    ''' </summary>
    Public Sub EjecutarProceso()
        RecorrerLineas()
    End Sub

    Private Sub RecorrerLineas()
        Dim i As Integer
        Dim dtPeriodosPago As New DataTable
        ' Reset here so a second run does not append to the ids from an earlier one.
        cadenaidCabeceras = ""
        Try
            'Recorremos las filas físicas del grid
            For i = 0 To dtFilasSeleccionadas.Rows.Count - 1
                'Información almacenada por el usuario(cadena tablaOrigen +Tablacampo)
                cadenaidCabeceras = cadenaidCabeceras & dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri) & ","
                ' The id is appended before the period lookup, so invoices that have no periods
                ' still appear in the list; ids 7 and 9 build "7,9," before the trim.
                dtPeriodosPago = PeriodosCobro(dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri))
                'Si existen datos sobre el banco en la tabla de periodos de pago, insertamos cobros por cada periodo de pago          
                If dtPeriodosPago.Rows.Count > 0 Then
                    ' Only invoices whose query returned periods produce collection rows.
                    CrearCobros(dtPeriodosPago, dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri))
                End If
            Next
            ' Removes the trailing comma, so "7,9," becomes "7,9".
            cadenaidCabeceras = Left(cadenaidCabeceras, cadenaidCabeceras.Length - 1)
            ' The guard is needed because this string stays empty when no invoice produced
            ' collections.
            If cadenaidCabecerasInsertadas <> "" Then
                cadenaidCabecerasInsertadas = Left(cadenaidCabecerasInsertadas, cadenaidCabecerasInsertadas.Length - 1)
            End If
        Catch ex As Exception
            ' An exception stops the loop, so rows after the failing one are not processed.
            MessageBox.Show(ex.Message, "RecorrerLineas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one row per period of the invoice's payment condition, combining CnPago, FaVenta and
    ''' CnPPeriodo columns such as Total, Fecha, idCliente, Porcentaje and Periodo.
    ''' </summary>
    Private Function PeriodosCobro(ByVal pidCabOri) As DataTable
        Dim dtFactura As DataTable
        Dim dtPeriodosPago As New DataTable
        dtFactura = New DataTable
        cadenaSQL = " SELECT *  FROM CnPago" & _
                      " INNER JOIN  FaVenta ON CnPago.idCnPago = FaVenta.idCnPago" & _
                      " INNER JOIN  CnPPeriodo ON CnPago.idCnPago = CnPPeriodo.idCnPago " & _
                      " WHERE (FaVenta.idFaVenta =" & pidCabOri & ")"
        Try
            dtPeriodosPago = negFichaGeneral.EjecutarSelect(cadenaSQL, tipoAcceso.ModoConectado)
            ' An empty result means the invoice has no payment condition or no periods; the user
            ' is told which invoice and customer, and the empty table makes callers skip it.
            If dtPeriodosPago.Rows.Count = 0 Then
                'Recuperamos el número y el nombre del cliente asociado a la factura
                cadenaSQL = " SELECT FaVenta.NumOficial, FaVenta.RazonSocial " & _
                     " FROM FaVenta " & _
                     " WHERE idFaVenta=" & pidCabOri & ""
                dtFactura = negFichaGeneral.EjecutarSelect(cadenaSQL, tipoAcceso.ModoConectado)
                MessageBox.Show(" La factura: " & dtFactura.Rows(0)(0) & ", del cliente " & dtFactura.Rows(0)(1) & vbCrLf _
                                            & " " & "no tiene asignada un día o una condición de pago. El proceso no se pudo completar", _
                               "Creación de cobros", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return dtPeriodosPago
        Catch ex As SqlClient.SqlException
            MessageBox.Show(ex.Message, "PeriodosCobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtPeriodosPago
        End Try
    End Function
    ''' <summary>
    ''' Inserts one GstCobro row for each period row, splitting the invoice total by each period's
    ''' percentage.
    ''' </summary>
    Private Sub CrearCobros(ByVal pdtPeriodosCobros As DataTable, ByVal pidCabOri As Integer)
        ' If the client has no default bank, -1 and an empty name are inserted; the values are not
        ' reset between periods.
        Dim idCfgCampo As Integer = -1
        Dim nombreBancoCliente As String = ""
        Dim dtBancoCliente As New DataTable
        Dim importePago As Double
        Dim fechaVencimiento As Date
        Dim idCfgBanco As Integer
        Dim i As Integer
        ' CalcularIdMaximo is called once per period, and its result becomes the explicit key of
        ' the new GstCobro row.
        Dim idCobro As Integer
        Try
            'Recorremos la tabla de cnpago
            For i = 0 To pdtPeriodosCobros.Rows.Count - 1
                'Obtenemos el importe para el cobro que se va a crear
                importePago = CalcularImportePago(pdtPeriodosCobros.Rows(i)("Total"), pdtPeriodosCobros.Rows(i)("Porcentaje"))
                'Obtenemos la fecha de vencimiento en el periodo de pago
                fechaVencimiento = CalcularFechaVencimiento(pdtPeriodosCobros.Rows(i)("Fecha"), pdtPeriodosCobros.Rows(i)("Periodo"), pdtPeriodosCobros.Rows(i)("idTipPeriodo"), pdtPeriodosCobros.Rows(i)("idTipDiaPago"))
                'Obtenemos el idcfagbaco que la aplicación utiliza para la empresa
                idCfgBanco = BancoPropio()
                'Obtenemos el idclibanco al que se le pasara el cobro que se creara
                dtBancoCliente = BancoCliente(pdtPeriodosCobros.Rows(i)("idCliente"))
                'Obtenemos el idclibanco al que se le pasara el cobro que se creara
                If dtBancoCliente.Rows.Count > 0 Then
                    ' Only the first row is used; BancoCliente already limits the result to the
                    ' client's banks marked Predeterminado.
                    idCfgCampo = dtBancoCliente.Rows(0)("idClibanco")
                    nombreBancoCliente = dtBancoCliente.Rows(0)("Banco")
                End If
                'Insertamos un nuevo cobro
                'Obtenemos el maximo idcobro
                idCobro = negFichaGeneral.CalcularIdMaximo("GstCobro", NEGGeneral.General.tipoAcceso.ModoConectado)
                ' INSERT ... SELECT takes idCliente, Nombre, RazonSocial, NumOficial and Total
                ' from the invoice row itself, so only the values computed here are embedded.
                ' Dates go in as text in the culture-independent yyyyMMdd HH:mm:ss format.
                cadenaSQL = "INSERT INTO GSTCOBRO ( " & _
                            " idGSTCOBRO, " & _
                            " idFaventa, " & _
                            " FechaFactura, FechaVencimiento,  " & _
                            " idCliente, Nombre, RazonSocial, " & _
                            " idCliBanco, " & _
                            " BancoCliente, idCfgBanco, idTipSituacionCobro, " & _
                            " Importe, " & _
                            " idTipFormaPago, " & _
                            " NumFactura, " & _
                            " ImporteFactura " & _
                            " )  " & _
                            "  SELECT  " & idCobro & ", " & _
                             " " & pdtPeriodosCobros.Rows(i)("idFaventa") & " ," & _
                             " '" & CDate(pdtPeriodosCobros.Rows(i)("Fecha")).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'," & _
                             " '" & fechaVencimiento.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                             " idCliente, Nombre, RazonSocial," & _
                             " " & idCfgCampo & ", " & _
                             " '" & Replace(nombreBancoCliente, "'", "''") & "', " & _
                             " " & idCfgBanco & ", " & _
                             " 0, " & _
                             " " & Replace(importePago.ToString, ",", ".") & ", " & _
                             " " & pdtPeriodosCobros.Rows(i)("idTipFormaPago") & ", " & _
                             " NumOficial, Total " & _
                             " FROM FaVenta " & _
                             " WHERE idFaVenta= " & pidCabOri & " "
                ' Each period is executed as its own statement, so a failure partway through keeps
                ' earlier inserts and skips the registration of the invoice that follows the loop.
                negFichaGeneral.EjecutarSQL(cadenaSQL, tipoAcceso.ModoConectado)
            Next
            'Llamada al registro de cabeceras insertadas
            RegistroidCabecerasInsertadas(pdtPeriodosCobros.Rows(0)("idFaventa"), cadenaidCabecerasInsertadas)
        Catch ex As Exception
            ' Reached on any failure, including an error in the registration call that uses the
            ' first period's idFaventa.
            MessageBox.Show(ex.Message, "CrearCobros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the due dates the same way CrearCobros does and returns them as text for display,
    ''' without inserting anything.
    ''' </summary>
    Public Function FechasVencimientoCobros(ByVal pidFaventa As Integer) As String
        Dim Cadena As String = ""
        Dim dtPeriodosPago As DataTable
        Dim fechaVencimiento As Date
        Dim i As Integer
        Try
            dtPeriodosPago = PeriodosCobro(pidFaventa)
            'Recorremos la tabla de cnpago
            For i = 0 To dtPeriodosPago.Rows.Count - 1
                'Obtenemos la fecha de vencimiento en el periodo de pago
                fechaVencimiento = CalcularFechaVencimiento(dtPeriodosPago.Rows(i)("Fecha"), dtPeriodosPago.Rows(i)("Periodo"), dtPeriodosPago.Rows(i)("idTipPeriodo"), dtPeriodosPago.Rows(i)("idTipDiaPago"))
                ' The date is turned into text implicitly, so its format follows the current
                ' culture.
                Cadena = Cadena & fechaVencimiento & " , "
            Next
            'Quitamos la coma y el espacio del final de la cadena
            If Cadena <> "" Then Cadena = Left(Cadena, Cadena.Length - 2)
            ' Each date adds " , ", and only two characters are removed, so "d1 , d2 , " becomes
            ' "d1 , d2 " with a trailing space; with no periods the result is an empty string.
            Return Cadena
        Catch ex As Exception
            ' After the message, the function ends without a Return, so the caller receives
            ' Nothing.
            MessageBox.Show(ex.Message, "FechasVencimientoCobros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' The LEFT OUTER JOIN keeps a client bank row even when no TipBanco matches, and the filter
    ''' keeps only banks flagged Predeterminado = 1.
    ''' </summary>
    Private Function BancoCliente(ByVal pidCliente As Integer) As DataTable
        Dim dtBancoCliente As New DataTable
        Try
            cadenaSQL = " SELECT idCliBanco, TipBanco.DesTipBanco as Banco" & _
                        " FROM CliBanco LEFT OUTER JOIN " & _
                        " TipBanco ON CliBanco.idTipBanco = TipBanco.idTipBanco " & _
                        " WHERE Predeterminado = 1 and CliBanco.idCliente=" & pidCliente & ""
            dtBancoCliente = negFichaGeneral.EjecutarSelect(cadenaSQL, tipoAcceso.ModoConectado)
            Return dtBancoCliente
        Catch ex As SqlClient.SqlException
            MessageBox.Show(ex.Message, "BancoCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtBancoCliente
        End Try
    End Function

End Class
