' Undoes what a deleted sales document did further up the chain, going one step back each time:
' invoice to delivery note, delivery note to order, order to quote. The public borrado routes by
' table name. For each kind it first unlinks the document's lines in RlPryPre by setting the
' matching line id to -1. It then recomputes the state of the upstream document and its lines by
' counting how many distinct downstream documents still reference it. State ids are looked up by
' description, every statement goes through the ngFicha helper, and errors end in a message box
' rather than being rethrown.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Public Class General
#Region " NEGOCIO "

    ''' <summary>
    ''' Data-access helper used for every select and update in this class; one is created per
    ''' General instance and reused by all methods.
    ''' </summary>
    Dim ngFicha As New NEGFichas.General

    ''' <summary>
    ''' pidTabla is the id of the document being deleted and pTabla its table name, matched after
    ''' upper-casing, so case does not matter; an unlisted name falls through and changes nothing.
    ''' In each case the RlPryPre unlink runs before the state recomputation. The queries below read
    ''' the lines of pidTabla, so they only find something while those lines still exist in the
    ''' database.
    ''' </summary>
    Public Sub borrado(ByVal pidTabla As Integer, ByVal pTabla As String)
        Dim dtUtils As New DataTable
        Try
            Select Case pTabla.ToUpper
                Case "GSTCOBRO"
                    ' GSTCOBRO returns at once without touching the database.
                    Exit Sub
                Case "FAVENTA"
                    relacionPryFac(pidTabla)
                    cambiarEstadoAlVenta(pidTabla)
                Case "ALVENTA"
                    relacionPryAlb(pidTabla)
                    cambiarEstadoPedVenta(pidTabla)
                Case "PEDVENTA"
                    relacionPryPed(pidTabla)
                    cambiarEstadoPresupuesto(pidTabla)
            End Select
        Catch ex As Exception
            ' The relacionPry methods have no handler of their own, so their exceptions surface
            ' here; the cambiarEstado methods catch and report their own.
            MessageBox.Show(ex.Message, "borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Factura"
    ''' <summary>
    ''' Every RlPryPre row pointing at a line of this invoice keeps its row but gets idFaVentaLin
    ''' set to -1, one UPDATE per invoice line; an invoice without lines changes nothing.
    ''' </summary>
    Private Sub relacionPryFac(ByVal pidTabla As Integer)
        Dim dtUtils As DataTable
        Dim strsql As String
        Dim i As Integer
        Dim idfaventaLin As Integer

        dtUtils = ngFicha.EjecutarSelect("SELECT idFaVentaLin FROM FaVentaLin WHERE idFaVenta=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)

        If dtUtils.Rows.Count > 0 Then
            For i = 0 To dtUtils.Rows.Count - 1
                idfaventaLin = CType(dtUtils.Rows(i)("idFaVentaLin"), Integer)

                strsql = "UPDATE RlPryPre SET idFaVentaLin=-1 WHERE idFaVentaLin=" & idfaventaLin
                ngFicha.EjecutarSQL(strsql, NEGGeneral.General.tipoAcceso.Normal)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds each distinct delivery note the invoice's lines came from, then counts the distinct
    ''' invoices that still reference any line of that note. A count of 1 means only the invoice
    ''' being deleted does, so the note returns to NO FACTURADO and all its lines to PENDIENTE. A
    ''' larger count means other invoices remain, so the note becomes PARCIALMENTE FACTURADO and
    ''' only the lines tied to this invoice go back to PENDIENTE. For example, a note billed on
    ''' invoices 7 and 9, with 9 being deleted, yields two rows and ends PARCIALMENTE FACTURADO.
    ''' </summary>
    Private Sub cambiarEstadoAlVenta(ByVal pidTabla As Integer)
        Dim dtUtils As New DataTable

        Dim dtfaventalin As DataTable
        Dim idalventa, idestadoal As Integer
        Dim i, j As Integer
        Dim dtallin As DataTable

        Try
            ' GROUP BY folds the invoice's lines into one row per source delivery note, so a note
            ' with several lines on this invoice is processed once.
            dtUtils = ngFicha.EjecutarSelect("SELECT AlVentaLin.idAlVenta, FaVentaLin.idFaVenta " & _
                                   "FROM FaVentaLin LEFT OUTER JOIN AlVentaLin ON FaVentaLin.idAlVentaLin = AlVentaLin.idAlVentaLin " & _
                                   "WHERE FaVentaLin.idFaVenta =" & pidTabla & " " & _
                                   "GROUP BY AlVentaLin.idAlVenta, FaVentaLin.idFaVenta ", NEGGeneral.General.tipoAcceso.Normal)
            ' No rows means the invoice had no lines, and no state changes.
            If dtUtils.Rows.Count > 0 Then
                For i = 0 To dtUtils.Rows.Count - 1
                    ' An invoice line with no delivery note line yields a null idAlVenta from the
                    ' LEFT OUTER JOIN: it has no delivery note to change.
                    If IsDBNull(dtUtils.Rows(i)("idAlVenta")) Then Continue For
                    idalventa = CType(dtUtils.Rows(i)("idAlVenta"), Integer)
                    dtfaventalin = New DataTable
                    ' The invoice being deleted is still counted here because its lines are still
                    ' present, which is why a count of 1 means no other invoice remains.
                    dtfaventalin = ngFicha.EjecutarSelect("SELECT FaVentaLin.idFaVenta " & _
                                              "FROM FaVentaLin INNER JOIN AlVentaLin ON FaVentaLin.idAlVentaLin = AlVentaLin.idAlVentaLin " & _
                                              "WHERE AlVentaLin.idAlVenta=" & idalventa & " " & _
                                              "GROUP BY FaVentaLin.idFaVenta, AlVentaLin.idAlVenta ", NEGGeneral.General.tipoAcceso.Normal)

                    If dtfaventalin.Rows.Count > 0 Then
                        Select Case dtfaventalin.Rows.Count
                            Case 1
                                idestadoal = idestadoAlVenta("NO FACTURADO")
                            Case Else
                                idestadoal = idestadoAlVenta("PARCIALMENTE FACTURADO")
                        End Select
                        ' The note header's state is written before its line states.
                        ngFicha.EjecutarSQL("UPDATE alVenta SET idTipEstadoAlVenta=" & idestadoal & " WHERE idAlVenta=" & idalventa, NEGGeneral.General.tipoAcceso.Normal)

                        Select Case dtfaventalin.Rows.Count
                            Case 1
                                idestadoal = idestadoAlVentaLin("PENDIENTE")
                                ' Only one invoice referenced the note, so every line of the note
                                ' is reset by idAlVenta, in one statement.
                                ngFicha.EjecutarSQL("UPDATE alVentaLin SET idTipEstadoAlVentaLin=" & idestadoal & "  WHERE IDALVENTA=" & idalventa, NEGGeneral.General.tipoAcceso.Normal)
                            Case Else
                                idestadoal = idestadoAlVentaLin("PENDIENTE")
                                ' The WHERE on idfaventa keeps only the note lines linked to the
                                ' invoice being deleted, so lines billed on other invoices keep
                                ' their state.
                                dtallin = ngFicha.EjecutarSelect("SELECT alVentaLin.idAlVentaLin " & _
                                                                 "FROM alVentaLin LEFT OUTER JOIN faVentaLin on alVentaLin.idAlVentaLin=faVentaLin.idAlVentaLin " & _
                                                                 "WHERE idfaventa=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)
                                If dtallin.Rows.Count > 0 Then
                                    For j = 0 To dtallin.Rows.Count - 1
                                        ' With Option Strict Off, the DataRow value is converted
                                        ' implicitly when it is joined into the SQL text.
                                        ngFicha.EjecutarSQL("UPDATE alVentaLin SET idTipEstadoAlVentaLin=" & idestadoal _
                                        & " WHERE idAlVentaLin=" & dtallin.Rows(j)("idAlVentaLin"), NEGGeneral.General.tipoAcceso.Normal)
                                    Next
                                End If

                        End Select

                    End If
                Next
            End If

        Catch ex As Exception
            ' Statements that ran before the error stay applied; nothing in this method groups
            ' them into a transaction.
            MessageBox.Show(ex.Message, "cambiarEstadoAlVenta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Traer ids"
    ''' <summary>
    ''' Resolves a delivery-note state description to its id by exact match on destipEstadoAlVenta,
    ''' taking the first row if several match. If none matches, or the query throws, a message is
    ''' shown and the function reaches its end without a Return, so it yields 0, the Integer
    ''' default. The caller then writes that 0 as the state id.
    ''' </summary>
    Private Function idestadoAlVenta(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idtipEstadoAlVenta " & _
                                               "FROM tipEstadoAlVenta WHERE destipEstadoAlVenta='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idtipEstadoAlVenta"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de albarán de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoAlVenta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as idestadoAlVenta, against tipEstadoAlVentaLin for line states; a missing
    ''' description likewise shows a message and yields 0.
    ''' </summary>
    Private Function idestadoAlVentaLin(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idtipEstadoAlVentaLin " & _
                                               "FROM tipEstadoAlVentaLin WHERE destipEstadoAlVentaLin='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idtipEstadoAlVentaLin"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de linea de albarán de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoAlVentaLin", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

#Region "Albaran"
    ''' <summary>
    ''' Delivery-note counterpart of relacionPryFac: each RlPryPre row pointing at a line of this
    ''' note gets idAlVentaLin set to -1, one UPDATE per line.
    ''' </summary>
    Private Sub relacionPryAlb(ByVal pidTabla As Integer)
        Dim dtUtils As DataTable
        Dim strsql As String
        Dim i As Integer
        Dim idalventalin As Integer

        dtUtils = ngFicha.EjecutarSelect("SELECT idAlVentaLin FROM AlVentaLin WHERE idAlVenta=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)

        If dtUtils.Rows.Count > 0 Then
            For i = 0 To dtUtils.Rows.Count - 1
                idalventalin = CType(dtUtils.Rows(i)("idAlVentaLin"), Integer)

                strsql = "UPDATE RlPryPre SET idAlVentaLin=-1 WHERE idAlVentaLin=" & idalventalin
                ngFicha.EjecutarSQL(strsql, NEGGeneral.General.tipoAcceso.Normal)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Mirrors cambiarEstadoAlVenta one level up. For each sales order feeding the deleted delivery
    ''' note, it counts the distinct delivery notes that still reference the order's lines. A count
    ''' of 1, meaning only the note being deleted, puts the order back to NO PEDIDO and all its
    ''' lines to PENDIENTE. A larger count sets PARCIALMENTE PEDIDO and resets only the order lines
    ''' tied to this note. Each order that still has a referencing note is followed by a call to
    ''' recalculoCantidades.
    ''' </summary>
    Private Sub cambiarEstadoPedVenta(ByVal pidTabla As Integer)
        Dim dtUtils As New DataTable
        Dim dtalventalin, dtallin As DataTable
        Dim idpedventa, idestadoped As Integer
        Dim i, j As Integer
        Try
            'recogemos el pedido de venta y buscamos su relación con albaranes para ver si está pendiente, servido o parcialmente servido
            dtUtils = ngFicha.EjecutarSelect("SELECT PedVentaLinea.idPedVenta, AlVentaLin.idAlVenta " & _
                                   "FROM AlVentaLin LEFT OUTER JOIN PedVentaLinea ON AlVentaLin.idPedVentaLinea = PedVentaLinea.idPedVentaLinea " & _
                                   "WHERE AlVentaLin.idAlVenta =" & pidTabla & " " & _
                                   "GROUP BY PedVentaLinea.idPedVenta, AlVentaLin.idAlVenta ", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                For i = 0 To dtUtils.Rows.Count - 1
                    ' A delivery note line without an order line (a loan) gives a null idPedVenta here.
                    If IsDBNull(dtUtils.Rows(i)("idPedVenta")) Then Continue For
                    idpedventa = CType(dtUtils.Rows(i)("idPedVenta"), Integer)
                    dtalventalin = New DataTable

                    'buscamos relaciones, si hay, calculamos diferencia entre relacionadas y totales -> facturadas parcialmente
                    dtalventalin = ngFicha.EjecutarSelect("SELECT AlVentaLin.idAlVenta " & _
                                              "FROM AlVentaLin INNER JOIN PedVentaLinea ON AlVentaLin.idPedVentaLinea = PedVentaLinea.idPedVentaLinea " & _
                                              "WHERE PedVentaLinea.idPedVenta=" & idpedventa & " " & _
                                              "GROUP BY AlVentaLin.idAlVenta, PedVentaLinea.idPedVenta ", NEGGeneral.General.tipoAcceso.Normal)

                    ' The note being deleted is included in this count, since its lines still
                    ' exist.
                    If dtalventalin.Rows.Count > 0 Then

                        Select Case dtalventalin.Rows.Count
                            Case 1
                                idestadoped = idestadoPedVenta("NO PEDIDO")
                            Case Else
                                idestadoped = idestadoPedVenta("PARCIALMENTE PEDIDO")
                        End Select
                        ngFicha.EjecutarSQL("UPDATE PedVenta SET idTipEstadoPedVenta=" & idestadoped & " WHERE idPedVenta=" & idpedventa, NEGGeneral.General.tipoAcceso.Normal)

                        Select Case dtalventalin.Rows.Count
                            Case 1
                                idestadoped = idestadoPedVentaLinea("PENDIENTE")
                                ' Only one note referenced the order, so every line of the order
                                ' is reset by idPedVenta.
                                ngFicha.EjecutarSQL("UPDATE PedVentaLinea SET idTipEstadoPedVentaLinea=" & idestadoped & "  WHERE IDPedVENTA=" & idpedventa, NEGGeneral.General.tipoAcceso.Normal)
                            Case Else
                                idestadoped = idestadoPedVentaLinea("PENDIENTE")
                                ' Only order lines joined to lines of the deleted delivery note
                                ' come back, so lines served by other notes keep their state.
                                dtallin = ngFicha.EjecutarSelect("SELECT PedVentaLinea.idPedVentaLinea, PedVentaLinea.CantPteServir, PedVentaLinea.CantServida " & _
                                                                 "FROM PedVentaLinea LEFT OUTER JOIN AlVentaLin on PedVentaLinea.idPedVentaLinea=AlVentaLin.idPedVentaLinea " & _
                                                                 "WHERE idAlventa=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)
                                If dtallin.Rows.Count > 0 Then

                                    For j = 0 To dtallin.Rows.Count - 1
                                        ngFicha.EjecutarSQL("UPDATE PedVentaLinea SET idTipEstadoPedVentaLinea=" & idestadoped _
                                        & " WHERE idPedVentaLinea=" & dtallin.Rows(j)("idPedVentaLinea"), NEGGeneral.General.tipoAcceso.Normal)
                                    Next
                                End If
                        End Select
                        ' Receives the deleted note's id, not idpedventa, and gives quantities
                        ' back for each of that note's lines that comes from an order line.
                        recalculoCantidades(pidTabla)
                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cambiarEstadoPedVenta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Gives back to each order line the quantity its delivery-note line had taken: pending grows
    ''' by Cantidad and served shrinks by it. For example, an order line with CantPteServir 2 and
    ''' CantServida 8, of which 5 were on this note, ends with 7 pending and 3 served. The new
    ''' values are computed in memory from the values just read and written back as absolute numbers
    ''' through FormatoSql.
    ''' </summary>
    Private Sub recalculoCantidades(ByVal pidTabla As Integer)
        Dim cantidad, cantPteServir, cantServida, pteservir, servida As Double
        Dim dtallin As DataTable
        Dim j As Integer
        Try
            dtallin = New DataTable
            ' The LEFT OUTER JOIN keeps delivery note lines that have no order line; they are skipped.
            dtallin = ngFicha.EjecutarSelect("SELECT AlVentaLin.idAlVentaLin, AlVentaLin.Cantidad, PedVentaLinea.idPedVentaLinea, PedVentaLinea.CantPteServir, PedVentaLinea.CantServida " & _
                                             "FROM AlVentaLin LEFT OUTER JOIN PedVentaLinea ON AlVentaLin.idPedVentaLinea = PedVentaLinea.idPedVentaLinea " & _
                                             "WHERE AlVentaLin.idAlVenta =" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)
            If dtallin.Rows.Count > 0 Then
                For j = 0 To dtallin.Rows.Count - 1
                    If IsDBNull(dtallin.Rows(j)("idPedVentaLinea")) Then Continue For
                    cantidad = CType(dtallin.Rows(j)("Cantidad"), Double)
                    cantPteServir = CType(dtallin.Rows(j)("CantPteServir"), Double)
                    cantServida = CType(dtallin.Rows(j)("CantServida"), Double)

                    pteservir = cantPteServir + cantidad
                    servida = cantServida - cantidad

                    ngFicha.EjecutarSQL("UPDATE PedVentaLinea SET CantPteServir=" & ngFicha.FormatoSql(pteservir) & ", CantServida=" & ngFicha.FormatoSql(servida) _
                                        & " WHERE idPedVentaLinea=" & dtallin.Rows(j)("idPedVentaLinea"), NEGGeneral.General.tipoAcceso.Normal)
                Next
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "recalculoCantidades", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Order-state lookup by exact description in tipEstadoPedVenta; when nothing matches it shows
    ''' a message and yields 0.
    ''' </summary>
    Private Function idestadoPedVenta(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idtipEstadoPedVenta " & _
                                               "FROM tipEstadoPedVenta WHERE destipEstadoPedVenta='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idtipEstadoPedVenta"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de pedido de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoPedVenta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Order-line state lookup in tipEstadoPedVentaLinea, with the same pattern and the same 0
    ''' result when nothing matches.
    ''' </summary>
    Private Function idestadoPedVentaLinea(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idTipEstadoPedVentaLinea " & _
                                               "FROM tipEstadoPedVentaLinea WHERE destipEstadoPedVentaLinea='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idTipEstadoPedVentaLinea"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de linea de pedido de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idEstadoPedVentaLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

#Region "Pedido"
    ''' <summary>
    ''' Order counterpart of the other relacionPry methods: each RlPryPre row pointing at a line of
    ''' this order gets idPedVentaLinea set to -1.
    ''' </summary>
    Private Sub relacionPryPed(ByVal pidTabla As Integer)
        Dim dtUtils As DataTable
        Dim strsql As String
        Dim i As Integer
        Dim idpedventalin As Integer

        dtUtils = ngFicha.EjecutarSelect("SELECT idPedVentaLinea FROM PedVentaLinea WHERE idPedVenta=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)

        If dtUtils.Rows.Count > 0 Then
            For i = 0 To dtUtils.Rows.Count - 1
                idpedventalin = CType(dtUtils.Rows(i)("idPedVentaLinea"), Integer)

                strsql = "UPDATE RlPryPre SET idPedVentaLinea=-1 WHERE idPedVentaLinea=" & idpedventalin
                ngFicha.EjecutarSQL(strsql, NEGGeneral.General.tipoAcceso.Normal)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies the same counting scheme from a deleted sales order back to its quotes. If only one
    ''' order references a quote, the quote returns to ACEPTADO with all its lines PENDIENTE. If
    ''' more do, it becomes PARCIALMENTE FACTURADO and only the quote lines tied to this order are
    ''' reset. No quantities are recalculated at this level.
    ''' </summary>
    Private Sub cambiarEstadoPresupuesto(ByVal pidTabla As Integer)
        Dim dtUtils As New DataTable
        Dim dtpedventalin, dtallin As DataTable
        Dim idpresupuesto, idestado As Integer
        Dim i, j As Integer
        Try
            'recogemos el presupuesto y buscamos su relación con pedidos para ver si está pendiente, servido o parcialmente servido
            dtUtils = ngFicha.EjecutarSelect("SELECT PreLinea.idPresupuesto, PedVentaLinea.idPedVenta " & _
                                   "FROM PedVentaLinea LEFT OUTER JOIN PreLinea ON PedVentaLinea.idPreLinea = PreLinea.idPreLinea " & _
                                   "WHERE PedVentaLinea.idPedVenta =" & pidTabla & " " & _
                                   "GROUP BY PreLinea.idPresupuesto, PedVentaLinea.idPedVenta ", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                For i = 0 To dtUtils.Rows.Count - 1
                    idpresupuesto = CType(dtUtils.Rows(i)("idPresupuesto"), Integer)
                    dtpedventalin = New DataTable

                    'buscamos relaciones, si hay, calculamos diferencia entre relacionadas y totales -> facturadas parcialmente
                    dtpedventalin = ngFicha.EjecutarSelect("SELECT PedVentaLinea.idPedVenta " & _
                                              "FROM PedVentaLinea INNER JOIN PreLinea ON PedVentaLinea.idPreLinea = PreLinea.idPreLinea " & _
                                              "WHERE PreLinea.idPresupuesto=" & idpresupuesto & " " & _
                                              "GROUP BY PedVentaLinea.idPedVenta, PreLinea.idPresupuesto ", NEGGeneral.General.tipoAcceso.Normal)

                    ' The order being deleted is counted here too, so 1 means no other order still
                    ' draws on the quote.
                    If dtpedventalin.Rows.Count > 0 Then

                        Select Case dtpedventalin.Rows.Count
                            Case 1
                                idestado = idestadoPresupuesto("ACEPTADO")
                            Case Else
                                idestado = idestadoPresupuesto("PARCIALMENTE FACTURADO")
                        End Select
                        ngFicha.EjecutarSQL("UPDATE Presupuesto SET idTipEstadoPresupuesto=" & idestado & " WHERE idPresupuesto=" & idpresupuesto, NEGGeneral.General.tipoAcceso.Normal)

                        Select Case dtpedventalin.Rows.Count
                            Case 1
                                idestado = idestadoPreLinea("PENDIENTE")
                                ' Every line of the quote is reset, including any line that was
                                ' never ordered.
                                ngFicha.EjecutarSQL("UPDATE PreLinea SET idTipEstadoPreLinea=" & idestado & "  WHERE IDPresupuesto=" & idpresupuesto, NEGGeneral.General.tipoAcceso.Normal)
                            Case Else
                                idestado = idestadoPreLinea("PENDIENTE")
                                ' Only quote lines referenced by lines of the deleted order are
                                ' selected for the reset.
                                dtallin = ngFicha.EjecutarSelect("SELECT PreLinea.idPreLinea FROM PreLinea LEFT OUTER JOIN PedVentaLinea on PreLinea.idPreLinea=PedVentaLinea.idPreLinea " & _
                                                                 "WHERE idPedVenta=" & pidTabla, NEGGeneral.General.tipoAcceso.Normal)


                                If dtallin.Rows.Count > 0 Then
                                    For j = 0 To dtallin.Rows.Count - 1
                                        ngFicha.EjecutarSQL("UPDATE PreLinea SET idTipEstadoPreLinea=" & idestado _
                                        & " WHERE idPreLinea=" & dtallin.Rows(j)("idPreLinea"), NEGGeneral.General.tipoAcceso.Normal)
                                    Next
                                End If
                        End Select

                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cambiarEstadoPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Quote-state lookup by exact description in tipEstadoPresupuesto; a missing description shows
    ''' a message and yields 0.
    ''' </summary>
    Private Function idestadoPresupuesto(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idtipEstadoPresupuesto " & _
                                               "FROM tipEstadoPresupuesto WHERE destipEstadoPresupuesto='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idtipEstadoPresupuesto"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de presupuesto de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoPresupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Quote-line state lookup in TipEstadoPreLinea, following the same pattern as the other
    ''' lookups and yielding 0 when no row matches.
    ''' </summary>
    Private Function idestadoPreLinea(ByVal estado As String) As Integer
        Dim dtUtils As New DataTable
        Dim idestado As Integer
        Try
            dtUtils = ngFicha.EjecutarSelect("SELECT idTipEstadoPreLinea " & _
                                               "FROM TipEstadoPreLinea WHERE desTipEstadoPreLinea='" & estado & "'", NEGGeneral.General.tipoAcceso.Normal)
            If dtUtils.Rows.Count > 0 Then
                idestado = CType(dtUtils.Rows(0)("idTipEstadoPreLinea"), Integer)

                Return idestado
            Else
                MessageBox.Show("No existe ningun estado de linea de presupuesto de venta con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoAlVentaLin", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

#End Region

End Class
