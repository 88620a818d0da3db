' Records returns of loaned material. The constructor keeps the origin line table name and the
' selected rows. EjecutarProceso calls the inherited RecorrerLineas, then ActualizarPrestamos,
' which walks the selected rows one by one.
Imports NEGGeneral

Public Class PrestamoDevolucion : Inherits DraviTia.FinancieroEA
    Dim dtregistros As New DataTable

    Public Sub New(ByVal ptablaLinOri As String, ByVal pdtFilaseleccionadas As DataTable)
        Try
            Me.tablaLinOri = ptablaLinOri
            Me.dtFilasSeleccionadas = pdtFilaseleccionadas
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' RecorrerLineas always runs before the pending quantities and stock are changed.
    ''' </summary>
    Public Sub EjecutarProceso()
        Me.RecorrerLineas()
        Me.ActualizarPrestamos()
    End Sub

    Private Sub ActualizarPrestamos()
        Dim cantDevuelto As Double = 0.0
        Dim negocioAlmacen As New NEGFichas.Almacen
        Try
            For Each fila As DataRow In Me.dtFilasSeleccionadas.Rows
                cantDevuelto = CDbl(fila("CantidadValida"))
                ' The ids pass through CDbl before CInt, so a value such as "12.0" becomes 12.
                Dim idLinea As Integer = CInt(CDbl(fila("idPrsLinea")))
                Dim idAlmacen As Integer = CInt(CDbl(fila("idAlmacen")))
                Dim idMaterial As Integer = CInt(CDbl(fila("idMaterial")))
                ' For example, CantPteServir 10 with CantidadValida 3 becomes 7.
                Me.cadenaSQL = " UPDATE PRSLINEA " & _
                               " SET CantPteServir= ( CantPteServir - " & NegFichas.FormatoSql(cantDevuelto) & " )  " & _
                               " WHERE idPrsLinea= " & idLinea & " "
                NegFichas.EjecutarSQL(Me.cadenaSQL, General.tipoAcceso.Escritura)
                negocioAlmacen.ActualizarStock(idMaterial, CStr(fila("DesLinea")), idAlmacen, cantDevuelto)
                Me.InsertarSeguimiento("DEVUELTO", idLinea, -1, -1, cantDevuelto)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarPrestamos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


End Class
