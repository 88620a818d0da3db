' Creates payment rows in GstPago for each purchase invoice the user selected, one row per period
' of the invoice's payment condition. EjecutarProceso hands control to RecorrerLineas, which walks
' the selected rows, gets each invoice's periods from PeriodosPago and passes them to CrearPagos.
' CrearPagos looks up the company bank and the supplier's default bank, then inserts the payments.
' The ids of the processed invoices build up in two public comma-separated strings that can be
' read after the run. Errors are shown in message boxes instead of being raised.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class Pagos
    Inherits GestionFacturas
    ' PROPIEDADES
    '--------------------------------    

#Region " Variables privadas "
    ''' <summary>
    ''' Replaced by the caller's table in the constructor, so the caller's own DataTable is the one
    ''' read. It must have a column named "id" followed by the origin table name.
    ''' </summary>
    Private dtFilasSeleccionadas As New DataTable   'Datos de las filas que vienen del configurador de las tablass origen (Tablas temporales ) para poderlos copiar a la tabla destino GstGastos

    Private tablaPrincipalOri As String
    Private tablaPrincipalDest As String 'Tabla principal de lineas origen
    Private idCabOri As Integer
    Private idCfgCampoDest As Integer     'Configuracio del campo destino 
    Private idCabeceraNuevo As Integer     'Id de la cabecera origen (en my case rmCabfactura) en cada iteración

    ''' <summary>
    ''' Built by RecorrerLineas as a plain list of the selected invoice ids. For example, ids 12 and
    ''' 15 give "12,15," and then "12,15" after the trailing comma is trimmed.
    ''' </summary>
    Public cadenaidCabeceras As String 'Cadena de datos con el formato " ('campo1','campo1' ), ( 'campo2',' campo2'  )    "
    ''' <summary>
    ''' Handed to RegistroidCabecerasInsertadas after each invoice's payments are inserted. Its last
    ''' character is dropped at the end of RecorrerLineas.
    ''' </summary>
    Public cadenaidCabecerasInsertadas As String 'Cadena de datos con el formato " ('campo1','campo1' ), ( 'campo2',' campo2'  )    "

    Private cadenaSQL As String
    Private negFichaFinanciero As New NEGFichas.Financiero   'Objeto negocio para hacer las llamadas a los procedimientos 
    Private negFichaGeneral As New NEGFichas.General   'Objeto negocio para hacer las llamadas a los procedimientos

    Private idCfgContador As Integer
    Private idCliente As Integer
    Private InsertarCabeceraOk As Boolean = False
#End Region

    '--------------------------------    

    ' METODOS
    '--------------------------------    
    Sub New(ByVal ptablaPrincipalOri As String, ByVal ptablaPrincipalDest As String, ByVal pdtFilaseleccionadas As DataTable, ByVal pidCfgCampoDest As Integer)

        Try
            tablaPrincipalOri = ptablaPrincipalOri
            tablaPrincipalDest = ptablaPrincipalDest
            dtFilasSeleccionadas = pdtFilaseleccionadas  'Aquí cargamos las filas seleccionadas por el usuario
            idCfgCampoDest = pidCfgCampoDest

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Single public entry point. The constructor must already have stored the tables and the
    ''' selected rows.
    ''' </summary>
    Public Sub EjecutarProceso()
        RecorrerLineas()
    End Sub
    Private Sub RecorrerLineas()
        Dim dtPeriodosPagos As New DataTable
        cadenaidCabeceras = ""
        Try
            ' The id column is named from the origin table, so "FaCompra" reads column
            ' "idFaCompra", which matches the filter used in PeriodosPago. An invoice with no
            ' periods is still listed in cadenaidCabeceras but gets no payments.
            For i As Integer = 0 To dtFilasSeleccionadas.Rows.Count - 1
                cadenaidCabeceras = cadenaidCabeceras & dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri) & ","
                dtPeriodosPagos = PeriodosPago(CInt(dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri)))
                If dtPeriodosPagos.Rows.Count > 0 Then
                    CrearPagos(dtPeriodosPagos, CInt(dtFilasSeleccionadas.Rows(i)("id" & tablaPrincipalOri)))
                End If

            Next
            'Quitamos la última coma de la cadena
            If cadenaidCabeceras <> "" Then
                ' Removes the separator added after the last id. The check above keeps Left from
                ' being given a length of -1 when nothing was selected.
                cadenaidCabeceras = Microsoft.VisualBasic.Left(cadenaidCabeceras, cadenaidCabeceras.Length - 1)
            End If
            If cadenaidCabecerasInsertadas <> "" Then
                ' Same trim for the inserted list, done only when something was added to it.
                cadenaidCabecerasInsertadas = Microsoft.VisualBasic.Left(cadenaidCabecerasInsertadas, cadenaidCabecerasInsertadas.Length - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RecorrerLineas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Function PeriodosPago(ByVal pidCabOri As Integer) As DataTable
        Dim dtPeriodos As New DataTable
        Dim dtTemp As New DataTable
        ' Returns one row per period of the invoice's payment condition. Each row carries invoice
        ' columns (Total, Fecha, idProveedor, idTipFormaPago) and period columns (Porcentaje,
        ' Periodo, idTipPeriodo, idTipDiaPago). An invoice with no condition or no periods yields
        ' no rows.
        cadenaSQL = " SELECT * " & _
                    " FROM  CnPago INNER JOIN " & _
                    " FaCompra ON CnPago.idCnPago = FaCompra.idCnPago INNER JOIN " & _
                    " CnPPeriodo ON CnPago.idCnPago = CnPPeriodo.idCnPago " & _
                    " WHERE (FaCompra.idFaCompra =" & pidCabOri & ")"
        Try
            dtPeriodos = negFichaGeneral.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            ' With no periods, the invoice number and supplier name are read only for the warning.
            ' The empty table is then returned, so RecorrerLineas skips the invoice. If the
            ' invoice row itself is missing, Rows(0) throws an exception that is not an
            ' SqlException, and it ends the loop in RecorrerLineas.
            If dtPeriodos.Rows.Count = 0 Then
                cadenaSQL = " SELECT FaCompra.NumOficial, FaCompra.RazonSocial " & _
                            " FROM FaCompra " & _
                            " WHERE (FaCompra.idFaCompra = " & pidCabOri & ")"
                dtTemp = negFichaGeneral.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
                MessageBox.Show(" La factura: " & dtTemp.Rows(0)(0).ToString & ", del proveedor " & dtTemp.Rows(0)(1).ToString & vbCrLf & " no tiene asignada un día o una condición de pago. El proceso no se pudo completar", "Creación de pagos", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            Return dtPeriodos
        Catch ex As SqlException
            MessageBox.Show(ex.Message, "PeriodosPago", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtPeriodos
        End Try

    End Function
    Private Sub CrearPagos(ByVal pdtPeriodosPagos As DataTable, ByVal pidCabOri As Integer)
        ' Kept outside the loop. When the supplier has no default bank, -1 and an empty name go
        ' into the insert.
        Dim idProBanco As Integer = -1
        Dim strBanco As String = ""
        Dim dtBancoProveedor As New DataTable
        Dim fechaVencimiento As DateTime
        Dim idPago As Integer
        Dim idProBanCfg As Integer
        Try
            For i As Integer = 0 To pdtPeriodosPagos.Rows.Count - 1

                ' The amount comes from the invoice Total and the period's Porcentaje. The due
                ' date comes from the invoice date, the period length, the period type and the
                ' payment-day type.
                Dim dblImporte As Double = CalcularImportePago(CDbl(pdtPeriodosPagos.Rows(i)("Total")), CDbl(pdtPeriodosPagos.Rows(i)("Porcentaje")))
                fechaVencimiento = CalcularFechaVencimiento(CDate(pdtPeriodosPagos.Rows(i)("Fecha")), CDbl(pdtPeriodosPagos.Rows(i)("Periodo")), CInt(pdtPeriodosPagos.Rows(i)("idTipPeriodo")), CInt(pdtPeriodosPagos.Rows(i)("idTipDiaPago")))
                'Recuperamos el banco de la empresa
                idProBanCfg = BancoPropio()
                'Recuperamos banco del proveedor
                dtBancoProveedor = BancoProveedor(CInt(pdtPeriodosPagos.Rows(i)("idProveedor")))
                If dtBancoProveedor.Rows.Count > 0 Then
                    idProBanco = CInt(dtBancoProveedor.Rows(0)("idProBanco"))
                    strBanco = dtBancoProveedor.Rows(0)("Banco").ToString
                End If

                ' A new key is fetched before each insert, so every period row gets its own
                ' idGSTPAGO.
                idPago = negFichaGeneral.CalcularIdMaximo("GstPago", NEGGeneral.General.tipoAcceso.SqlServer)

                ' INSERT ... SELECT copies the supplier, the names, the invoice number and the
                ' Total straight from the FaCompra row. Dates use the invariant "yyyyMMdd
                ' HH:mm:ss" form so SQL Server reads them the same in any culture. A decimal comma
                ' becomes a dot, so "1234,5" is sent as 1234.5. Quotes in the bank name are
                ' doubled, and the payment situation starts at 0.
                cadenaSQL = "INSERT INTO GSTPAGO ( " & _
                            " idGSTPAGO, " & _
                            " idFaCompra, " & _
                            " FechaFactura," & _
                            " FechaVencimiento, " & _
                            "  idProveedor," & _
                            " Nombre," & _
                            " RazonSocial, " & _
                            " idProBanco, " & _
                            " BancoProveedor, " & _
                            " idCfgBanco," & _
                            " idTipSituacionPago, " & _
                            " Importe, " & _
                            " idTipFormaPago, " & _
                            " NumFactura, " & _
                            " ImporteFactura " & _
                            " )   " & _
                               " SELECT  " & idPago & ", " & _
                                " " & pdtPeriodosPagos.Rows(i)("idFaCompra") & " ," & _
                                " '" & CDate(pdtPeriodosPagos.Rows(i)("Fecha")).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'," & _
                                " '" & fechaVencimiento.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                                 " idProveedor," & _
                                 " Nombre," & _
                                 " RazonSocial," & _
                                 " " & idProBanco & ", " & _
                                 "'" & Replace(strBanco, "'", "''") & "', " & _
                                 " " & idProBanCfg & ", " & _
                                  " 0, " & _
                                  " " & Replace(dblImporte.ToString, ",", ".") & ", " & _
                                  " " & pdtPeriodosPagos.Rows(i)("idTipFormaPago") & ", " & _
                                  " NumOficial, Total " & _
                              " FROM FaCompra " & _
                              " WHERE idFaCompra= " & pidCabOri & " "
                negFichaGeneral.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            Next

            ' All period rows belong to one invoice, so row 0 gives its id. If an insert fails,
            ' this call is skipped, although earlier rows for the invoice stay inserted.
            RegistroidCabecerasInsertadas(CInt(pdtPeriodosPagos.Rows(0)("idFaCompra")), cadenaidCabecerasInsertadas)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearPagos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Function BancoProveedor(ByVal pidProveedor As Integer) As DataTable
        Dim dtTemp As New DataTable
        Try
            ' Takes the supplier's accounts marked Predeterminado = 1. The left join keeps an
            ' account that has no bank type, and its Banco then turns into an empty string in
            ' CrearPagos. When several accounts match, CrearPagos uses only the first.
            cadenaSQL = " SELECT idProBanco, TipBanco.DesTipBanco as Banco" & _
                        " FROM ProBanco LEFT OUTER JOIN" & _
                        "  TipBanco ON ProBanco.idTipBanco = TipBanco.idTipBanco " & _
                        " WHERE Predeterminado = 1 and ProBanco.idProveedor=" & pidProveedor & ""

            dtTemp = negFichaGeneral.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.SqlServer)
            Return dtTemp

        Catch ex As SqlException
            MessageBox.Show(ex.Message, "BancoProveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return dtTemp
        End Try

    End Function

End Class
