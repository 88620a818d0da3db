Imports System.Data.SqlClient
Public Class CobrosResidente
    Inherits DraviTia.GestionFacturas
    ''' <summary>
    ''' Rows chosen by the user; each one must have a column named "id" followed by
    ''' tablaPrincipalOri, whose value is used as a FaVenta invoice id.
    ''' </summary>
    Private dtFilasSeleccionadas As DataTable = New DataTable
    Private tablaPrincipalOri As String
    Private tablaPrincipalDest As String
    Private idCabOri As Integer
    Private idCfgCampoDest As Integer
    Private idCabeceraNuevo As Integer
    ''' <summary>
    ''' Comma-separated ids of every selected row, for example "12,15". It is rebuilt from scratch
    ''' on each run of RecorrerLineas.
    ''' </summary>
    Public cadenaidCabeceras As String
    Public cadenaidCabecerasInsertadas As String
    ''' <summary>
    ''' A single query buffer shared by all methods; each query overwrites it before running.
    ''' </summary>
    Private cadenaSQL As String
    Private negFichaFinanciero As New NEGFichas.Financiero
    Private negGeneral As New NEGFichas.General
    Private idCfgContador As Integer
    Private idResDestFactura As Integer
    Private InsertarCabeceraOk As Boolean = False

#Region "Constructor"

    ''' <summary>
    ''' EjecutarProceso relies on tablaPrincipalOri and dtFilasSeleccionadas, which only the other
    ''' constructor sets.
    ''' </summary>
    Public Sub New()
        'constructor vacio
    End Sub
    Public Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaPrincipalDest As String, ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer)
        'prepara las propiedades 
        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaPrincipalDest = ptablaPrincipalDest
            dtFilasSeleccionadas = pdtFilaseleccionadas
            idCfgCampoDest = pidCfgCampoDest
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Funciones"
    ''' <summary>
    ''' The public entry point. It creates the collections, after which cadenaidCabeceras and
    ''' cadenaidCabecerasInsertadas can be read.
    ''' </summary>
    Public Sub EjecutarProceso()
        ' recorre las filas seleccionadas y crea un cadena con los idCabeceras de las filas
        ' para posteriormente insertar las filas ya seleccionadas en el traspaso
        RecorrerLineas()
    End Sub

    Private Sub RecorrerLineas()
        Dim dtPeriodosCobros As New DataTable
        Dim x As Integer
        cadenaidCabeceras = ""
        Try
            For x = 0 To dtFilasSeleccionadas.Rows.Count - 1
                ' The column name is built from the table name, so tablaPrincipalOri "FaVenta"
                ' reads column "idFaVenta".
                cadenaidCabeceras += dtFilasSeleccionadas.Rows(x)("id" & tablaPrincipalOri) & ","
                ' An invoice with no payment condition or no periods gives an empty table.
                ' PeriodosCobro has already warned the user, so CrearCobros is skipped for it.
                dtPeriodosCobros = PeriodosCobro(dtFilasSeleccionadas.Rows(x)("id" & tablaPrincipalOri))
                If dtPeriodosCobros.Rows.Count > 0 Then
                    CrearCobros(dtPeriodosCobros, CInt(dtFilasSeleccionadas.Rows(x)("id" & tablaPrincipalOri)))
                End If
            Next
            ' Drops the trailing comma, so "12,15," becomes "12,15".
            cadenaidCabeceras = Left(cadenaidCabeceras, cadenaidCabeceras.Length - 1)

            ' The trailing comma is trimmed only when at least one id was recorded.
            If cadenaidCabecerasInsertadas <> "" Then
                cadenaidCabecerasInsertadas = Left(cadenaidCabecerasInsertadas, cadenaidCabecerasInsertadas.Length - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerLineas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' Comprobamos que la factura a partir de la cu al se va a genera el cobro tiene, día de facturación y condición de pago
    ' mediante esta función capturamos que condiciones de pago para la factura. Mientras tanto comprobamos el día de facturación
    Private Function PeriodosCobro(ByVal pidCabOri As Object) As DataTable

        Dim dtfaventa As DataTable
        Dim dtfactura As New DataTable
        dtfaventa = New DataTable

        ' Returns one row per period of the invoice's payment condition. SELECT * makes the
        ' columns of FaVenta and CnPPeriodo (Total, Fecha, Periodo, Porcentaje, idResidente and
        ' others) available to CrearCobros and FechasVencimientoCobros.
        cadenaSQL = " SELECT *  FROM CnPago" & _
                    " INNER JOIN  FaVenta ON CnPago.idCnPago = FaVenta.idCnPago" & _
                    " INNER JOIN  CnPPeriodo ON CnPago.idCnPago = CnPPeriodo.idCnPago" & _
                    " " & _
                    " WHERE (FaVenta.idFaVenta =" & pidCabOri & ")"

        Try
            dtfactura = negGeneral.EjecutarSelect(cadenaSQL)

            ' No rows means the inner joins found no condition or no period. The invoice number
            ' and name are fetched only to build the warning, and the empty table is still
            ' returned.
            If dtfactura.Rows.Count = 0 Then

                cadenaSQL = " SELECT FaVenta.NumOficial, FaVenta.Nombre " & _
                   " FROM FaVenta " & _
                   " WHERE idFaVenta=" & pidCabOri & ""

                dtfaventa = negGeneral.EjecutarSelect(cadenaSQL)
                MessageBox.Show(" La factura: " & dtfaventa.Rows(0)(0) & ", del destinatario factura " & dtfaventa.Rows(0)(1) & vbCrLf & " " & "no tiene asignada un día o una condición de pago. El proceso no se pudo completar", "Creación de cobros", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
            Return dtfactura
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "PeriodosCobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtfactura

        End Try
    End Function

    ''' <summary>
    ''' Inserts one GstCobro row per payment period of invoice pidCabOri. The Porcentaje of the
    ''' period decides the amount, and its Periodo and day-type settings decide the due date.
    ''' </summary>
    Private Sub CrearCobros(ByVal pdtPeriodosCobros As DataTable, ByVal pidCabOri As Integer)
        Dim dFechaVencimiento As Date
        Dim x As Integer
        ' These start as -1 and empty, which are the values written when the first period finds no
        ' single active bank.
        Dim idResBanco As Integer = -1
        Dim banco As String = ""
        Dim dtBanco As New DataTable
        Dim idOpePropio As Integer
        Dim dimporte As Double
        Try
            ' realiza un bucle por el número de periodos de cobros de una factura
            For x = 0 To pdtPeriodosCobros.Rows.Count - 1
                ' calcula el vencimiento en función de  la condición de pago
                dimporte = CalcularImportePago(CDbl(pdtPeriodosCobros.Rows(x)("Total")), CDbl(pdtPeriodosCobros.Rows(x)("Porcentaje")))

                ' The due date is derived from the invoice date (Fecha) with the period length,
                ' period type and payment-day type of that period row.
                dFechaVencimiento = CalcularFechaVencimiento(CDate(pdtPeriodosCobros.Rows(x)("Fecha")), CDbl(pdtPeriodosCobros.Rows(x)("Periodo")), CInt(pdtPeriodosCobros.Rows(x)("idTipPeriodo")), CInt(pdtPeriodosCobros.Rows(x)("idTipDiaPago")))
                ' busca las cuentas bancarias del residente
                idOpePropio = BancoPropio()
                ' BancoResidente returns only active accounts, so inactive ones do not count
                ' toward the single-bank rule.
                dtBanco = BancoResidente(CInt(pdtPeriodosCobros.Rows(x)("idResidente")))
                ' solo se crea cobro si hay un banco asociado al residente
                If dtBanco.Rows.Count = 1 Then
                    ' Exactly one active account is needed to put bank data on the collection.
                    ' Zero or several accounts only show a warning, and the insert still runs.
                    idResBanco = CInt(dtBanco.Rows(0)("idResBanco"))
                    banco = CStr(dtBanco.Rows(0)("Banco"))
                    ' redactamos un mensaje de aviso si no se puede crear el cobro, en caso de que el cliente no
                    ' tenga configurado ningún banco activo
                ElseIf dtBanco.Rows.Count = 0 Then
                    MessageBox.Show("El residente: " & pdtPeriodosCobros.Rows(0)("Nombre").ToString & ", no tienen ningún banco definido o activo." & vbCrLf & "Se ha generado un cobro sin datos bancarios", "Datos bancarios", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                ElseIf dtBanco.Rows.Count > 1 Then
                    MessageBox.Show("El residente: " & pdtPeriodosCobros.Rows(0)("Nombre").ToString & ", tienen mas de un banco definido o activo." & vbCrLf & "Se ha generado un cobro sin datos bancarios", "Datos bancarios", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

                ' y creamos el cobro

                Dim idGstCobro As Integer = negGeneral.CalcularIdMaximo("GstCobro")

                ' INSERT ... SELECT combines values computed here with idResDestFactura,
                ' idResidente, Nombre, NumOficial and Total (as ImporteFactura) copied from the
                ' invoice row. The new collection starts with idTipSituacionCobro 0 and empty
                ' Observaciones.
                cadenaSQL = "INSERT INTO GSTCOBRO (  " & _
                                "idGSTCOBRO, " & _
                                " idFaventa, " & _
                                " FechaFactura," & _
                                " FechaVencimiento,  " & _
                                " idTipFormaPago," & _
                                " idResDestFactura," & _
                                " idResidente," & _
                                " Nombre, " & _
                                " idResBanco, " & _
                                " BancoResidente," & _
                                " idCfgBanco," & _
                                " idTipSituacionCobro, " & _
                                " Importe, " & _
                                " Observaciones, " & _
                                " NumFactura, " & _
                                " ImporteFactura" & _
                           "  )   " & _
                           " SELECT  " & idGstCobro & _
                           ", " & _
                           " " & pdtPeriodosCobros.Rows(x)("idFaventa") & " ," & _
                           " '" & CDate(pdtPeriodosCobros.Rows(x)("Fecha")).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'," & _
                           " '" & dFechaVencimiento.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                           " " & pdtPeriodosCobros.Rows(x)("idTipFormaPago") & ", " & _
                           " idResDestFactura, idResidente, Nombre," & _
                           " " & idResBanco & ", " & _
                           " '" & Replace(banco, "'", "''") & "', " & _
                           " " & idOpePropio & ", " & _
                           " 0, " & _
                           " " & Replace(dimporte.ToString, ",", ".") & ", " & _
                           " '',NumOficial, Total " & _
                           " FROM FaVenta " & _
                           " WHERE idFaVenta= " & pidCabOri & " "

                ' Each period is inserted by its own statement. An exception stops the remaining
                ' periods and skips recording the invoice in cadenaidCabecerasInsertadas, but rows
                ' already inserted stay.
                negGeneral.EjecutarSQL(cadenaSQL)
            Next

            ' cadena con todos los id de las cabeceras que han generado algún cobro 
            RegistroidCabecerasInsertadas(CInt(pdtPeriodosCobros.Rows(0)("idFaventa")), cadenaidCabecerasInsertadas)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearCobros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the due dates of an invoice's periods as text, without inserting anything. It reuses
    ''' PeriodosCobro, so an invoice without a condition shows the same warning and yields "".
    ''' </summary>
    Public Function FechasVencimientoCobros(ByVal pidFaventa As Integer) As String
        Dim fechasCobros As String = ""
        Try
            Dim dtPeriodos As DataTable = PeriodosCobro(pidFaventa)
            Dim d As Integer
            For d = 0 To dtPeriodos.Rows.Count - 1
                Dim dfecha As Date = CalcularFechaVencimiento(CDate(dtPeriodos.Rows(d)("Fecha")), CDbl(dtPeriodos.Rows(d)("Periodo")), CInt(dtPeriodos.Rows(d)("idTipPeriodo")), CInt(dtPeriodos.Rows(d)("idTipDiaPago")))
                ' Each date is converted with the current culture and followed by " , ".
                fechasCobros += dfecha & " , "
            Next
            If fechasCobros <> "" Then
                ' Removing two characters of the last " , " leaves a trailing space, so two dates
                ' give "d1 , d2 ".
                fechasCobros = Left(fechasCobros, fechasCobros.Length - 2)
            End If
            Return fechasCobros
        Catch ex As Exception
            MessageBox.Show(ex.Message, "FechasVencimientoCobros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' The left join keeps accounts whose idTipBanco has no TipBanco match, and Banco is then null
    ''' for them.
    ''' </summary>
    Private Function BancoResidente(ByVal pidResidente As Integer) As DataTable
        Dim dtBanco As New DataTable

        Try
            ' Only accounts marked Activo = 1 for the given resident are returned. CrearCobros
            ' treats the row count as the number of usable banks.
            cadenaSQL = " SELECT idResBanco, TipBanco.DesTipBanco as Banco" & _
                   " FROM ResBanco" & _
                   " LEFT OUTER JOIN       TipBanco ON ResBanco.idTipBanco = TipBanco.idTipBanco " & _
                   " WHERE Activo = 1 and ResBanco.idResidente =" & pidResidente & ""

            dtBanco = negGeneral.EjecutarSelect(cadenaSQL)
            Return dtBanco
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "BancoResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtBanco

        End Try

    End Function
#End Region

End Class
