' Reverses the effects of a FaCompra, ALCOMPRACAB or PEDCOMPRA record on related data, driven by
' the public borrado method, which picks the work by table name. Each case first overwrites the
' matching line reference in RlPryPre with -1. Removing a FaCompra then resets the AlCompraLin
' lines it points to and rebuilds their headers' states. Removing an ALCOMPRACAB rebuilds the
' states of the PedcOMPRA orders and lines it served and hands its quantities back to them. Target
' states are looked up by description text through the idestado* functions, and all database work
' goes through one shared ngFicha instance.
Option Strict Off
Option Explicit On

Imports NEGFichas
Imports System.Data
Imports NEGGeneral


Public Class General
    ''' <summary>
    ''' Data-access object shared by every method. Each query and update is a separate
    ''' EjecutarSelect or EjecutarSQL call against tipoAcceso.clsAccesoDB, and nothing in this class
    ''' groups those calls together.
    ''' </summary>
    Dim ngFicha As New NEGFichas.General

    ''' <summary>
    ''' pidTabla is the header id in table pTabla, and pTabla is upper-cased, so the name match
    ''' ignores case. Every helper reads the header's lines from the database, so this must run
    ''' while those lines still exist. Names not listed below do nothing.
    ''' </summary>
    Public Sub borrado(ByVal pidTabla As Integer, ByVal pTabla As String)

        Try
            Select Case pTabla.ToUpper
                ' GSTCOBRO is recognised but has no work, the same as an unknown table.
                Case "GSTCOBRO"
                Case "FACOMPRA"
                    ' Each helper catches its own exceptions, so if this call fails, the state
                    ' update on the next line still runs.
                    relacionPryFac(pidTabla)
                    cambiarEstadoALCOMPRACAB(pidTabla)
                Case "ALCOMPRACAB"
                    ' Same pattern for a delivery header: clear its RlPryPre links, then rework
                    ' the orders its lines came from.
                    relacionPryAlb(pidTabla)
                    cambiarEstadoPedcOMPRA(pidTabla)
                Case "PEDCOMPRA"
                    ' For a PEDCOMPRA only the RlPryPre links are cleared; no states or quantities
                    ' change.
                    relacionPryPed(pidTabla)
            End Select
        Catch ex As Exception
            ' Only exceptions raised here directly land in this handler, such as a Nothing pTabla
            ' failing on ToUpper. They are shown in a message box, not rethrown, so the caller
            ' carries on normally.
            MessageBox.Show(ex.Message, "Borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the FaCompraLin ids of invoice pidTabla. For each line it runs one UPDATE that sets
    ''' idFaCompraLin to -1 in every RlPryPre row pointing at that line. An invoice with no lines
    ''' leaves RlPryPre unchanged.
    ''' </summary>
    Private Sub relacionPryFac(ByVal pidTabla As Integer)
        Dim tabla As DataTable
        Dim i As Integer
        Dim idFaCompraLin As Integer
        Try
            tabla = ngFicha.EjecutarSelect("SELECT FaCompraLin.idFaCompraLin " & _
                                             "FROM FaCompraLin " & _
                                             "WHERE idFaCompra=" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                For i = 0 To tabla.Rows.Count - 1
                    idFaCompraLin = tabla.Rows(i).Item("idFaCompraLin")
                    ngFicha.EjecutarSQL("UPDATE RlPryPre SET idFaCompraLin=-1 WHERE idFaCompraLin=" & idFaCompraLin, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "relacionPryFac", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' For invoice pidTabla, sets each AlCompraLin that an invoice line points to back to the
    ''' PENDIENTE line state. It then recomputes the state of that line's AlCompraCab from all of
    ''' the header's lines.
    ''' </summary>
    Private Sub cambiarEstadoALCOMPRACAB(ByVal pidTabla As Integer)
        Dim tabla As New DataTable
        Dim tabla2 As DataTable
        Dim i As Integer
        Dim tabla3 As DataTable
        Dim idAlCompraCab As Integer
        Dim noFacturados As Integer
        Dim tabla4 As DataTable
        Dim j As Integer
        Try
            ' Grouped list of the delivery headers reached through the invoice's lines. Only its
            ' row count is used, as a check that the invoice has any lines.
            tabla = ngFicha.EjecutarSelect("SELECT ALCOMPRALIN.idALCOMPRACAB, FACOMPRALIN.idFACOMPRA " & _
                                        "FROM FACOMPRALIN LEFT OUTER JOIN ALCOMPRALIN ON FACOMPRALIN.idALCOMPRALIN = ALCOMPRALIN.idALCOMPRALIN " & _
                                        "WHERE FACOMPRALIN.idFACOMPRA =" & pidTabla & " " & _
                                        "GROUP BY ALCOMPRALIN.idALCOMPRACAB, FACOMPRALIN.idFACOMPRA ", NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                tabla2 = New DataTable
                ' tabla2 holds the AlCompraLin id of each invoice line. Every iteration below
                ' updates that line first and then its header.
                tabla2 = ngFicha.EjecutarSelect("SELECT FaCompraLin.idAlCompraLin " & _
                                                "FROM FaCompraLin WHERE FaCompraLin.idFaCompra=" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                If tabla2.Rows.Count > 0 Then
                    For i = 0 To tabla2.Rows.Count - 1
                        ' The PENDIENTE id is looked up again on each iteration. If the lookup
                        ' finds nothing, it yields 0 and 0 is written.
                        ngFicha.EjecutarSQL("UPDATE AlCompraLin " & _
                                            "SET idTipEstadoAlCompraLin=" & idestadoALCOMPRALIN("PENDIENTE") & " WHERE idAlCompraLin=" & tabla2.Rows(i).Item("idAlCompraLin"), NEGGeneral.General.tipoAcceso.clsAccesoDB)

                        tabla3 = New DataTable
                        ' Finds the header of the line just reset, so the header's state can be
                        ' rebuilt from all its lines.
                        tabla3 = ngFicha.EjecutarSelect("SELECT AlCompraLin.idAlCompraCab " & _
                                                        "FROM AlCompraLin " & _
                                                        "WHERE AlCompraLin.idAlCompraLin=" & tabla2.Rows(i).Item("idAlCompraLin"), NEGGeneral.General.tipoAcceso.clsAccesoDB)

                        If tabla3.Rows.Count > 0 Then
                            idAlCompraCab = tabla3.Rows(0).Item("idAlCompraCab")
                            tabla4 = New DataTable
                            ' The header state is recomputed after every line. A header reached by
                            ' several invoice lines is therefore updated several times, and its
                            ' last update runs after all of those lines have been reset.
                            tabla4 = ngFicha.EjecutarSelect("SELECT idTipEstadoAlCompraLin " & _
                                                            "FROM AlCompraLin " & _
                                                            "WHERE AlCompraLin.idAlCompraCab=" & idAlCompraCab, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                            If tabla4.Rows.Count > 0 Then
                                noFacturados = 0
                                For j = 0 To tabla4.Rows.Count - 1
                                    ' Counts the header's lines whose state id is exactly 1, using
                                    ' the literal rather than a lookup. For example, lines with
                                    ' ids 1, 2, 2 give a count of 1, so the header becomes
                                    ' PARCIALMENTE FACTURADO. Lines with ids 2, 2 give 0, so it
                                    ' becomes NO FACTURADO.
                                    If tabla4.Rows(j).Item("idTipEstadoAlCompraLin") = 1 Then
                                        noFacturados = noFacturados + 1
                                    End If
                                Next
                                If noFacturados > 0 Then
                                    ngFicha.EjecutarSQL("UPDATE AlCompraCab " & _
                                                        "SET idTipEstadoAlCompraCab=" & idestadoALCOMPRACAB("PARCIALMENTE FACTURADO") & " " & _
                                                        "WHERE idAlCompraCab=" & idAlCompraCab, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                ElseIf noFacturados = 0 Then
                                    ngFicha.EjecutarSQL("UPDATE AlCompraCab " & _
                                                        "SET idTipEstadoAlCompraCab=" & idestadoALCOMPRACAB("NO FACTURADO") & " " & _
                                                        "WHERE idAlCompraCab=" & idAlCompraCab, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cambiarEstadoALCOMPRACAB", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Maps a tipEstadoALCOMPRACAB description to its id, taking the first row if several match. On
    ''' no match, or on an exception, it shows a message and reaches End Function without a Return.
    ''' The caller then receives 0, the Integer default, and writes that value.
    ''' </summary>
    Private Function idestadoALCOMPRACAB(ByVal estado As String) As Integer
        Dim tabla As New DataTable
        Try
            tabla = ngFicha.EjecutarSelect("SELECT tipEstadoALCOMPRACAB.idtipEstadoALCOMPRACAB " & _
                                         "FROM tipEstadoALCOMPRACAB " & _
                                         "WHERE destipEstadoALCOMPRACAB='" & estado & "'", NEGGeneral.General.tipoAcceso.clsAccesoDB)

            If tabla.Rows.Count > 0 Then
                Dim estadoALCOMPRACAB As Integer = tabla.Rows(0).Item("idtipEstadoALCOMPRACAB")
                Return estadoALCOMPRACAB
            Else
                MessageBox.Show("No existe ningún estado de albarán de compra con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoALCOMPRACAB", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Function
    ''' <summary>
    ''' Same lookup as idestadoALCOMPRACAB, but against tipEstadoALCOMPRALIN. It also yields 0 when
    ''' nothing matches or the query fails.
    ''' </summary>
    Private Function idestadoALCOMPRALIN(ByVal estado As String) As Integer
        Dim tabla As New DataTable
        Try
            tabla = ngFicha.EjecutarSelect("SELECT tipEstadoALCOMPRALIN.idtipEstadoALCOMPRALIN " & _
                                         "FROM tipEstadoALCOMPRALIN " & _
                                         "WHERE destipEstadoALCOMPRALIN='" & estado & "'", NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                Dim estadoALCOMPRALIN As Integer = tabla.Rows(0).Item("idtipEstadoALCOMPRALIN")
                Return estadoALCOMPRALIN
            Else
                MessageBox.Show("No existe ningún estado de línea de albarán de compra con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoALCOMPRALIN", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Reads the AlCompraLin ids of delivery header pidTabla and sets idAlCompraLin to -1 in every
    ''' RlPryPre row pointing at one of them, one UPDATE per line.
    ''' </summary>
    Private Sub relacionPryAlb(ByVal pidTabla As Integer)
        Dim tabla As DataTable
        Dim i As Integer
        Dim idAlCompraLin As Integer
        Try
            tabla = ngFicha.EjecutarSelect("SELECT AlCompraLin.idAlCompraLin " & _
                                           "FROM AlCompraLin " & _
                                           "WHERE idAlCompraCab=" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                For i = 0 To tabla.Rows.Count - 1
                    idAlCompraLin = tabla.Rows(i).Item("idAlCompraLin")
                    ngFicha.EjecutarSQL("UPDATE RlPryPre SET idAlCompraLin=-1 WHERE idAlCompraLin=" & idAlCompraLin, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "relacionPryAlb", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' For delivery header pidTabla, finds each distinct order its lines came from. It rebuilds
    ''' that order's state and the states of its lines, then calls recalculoCantidades to hand the
    ''' delivered quantities back.
    ''' </summary>
    Private Sub cambiarEstadoPedcOMPRA(ByVal pidTabla As Integer)
        Dim tabla As New DataTable
        Dim i As Integer
        Dim idPedcOMPRA As Integer
        Dim tabla2 As DataTable
        Dim idEstado As Integer
        Dim tabla3 As DataTable
        Dim tabla4 As DataTable
        Dim j As Integer
        Try
            ' The LEFT JOIN keeps header lines that have no order line. Those produce a DBNull
            ' idPedcOMPRA row, which the check below skips.
            tabla = ngFicha.EjecutarSelect("SELECT PedcOMPRALinea.idPedcOMPRA, ALCOMPRALIN.idALCOMPRACAB " & _
                                            "FROM ALCOMPRALIN LEFT OUTER JOIN PedcOMPRALinea ON ALCOMPRALIN.idPedcOMPRALinea = PedcOMPRALinea.idPedcOMPRALinea " & _
                                            "WHERE ALCOMPRALIN.idALCOMPRACAB =" & pidTabla & " " & _
                                            "GROUP BY PedcOMPRALinea.idPedcOMPRA, ALCOMPRALIN.idALCOMPRACAB", NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                For i = 0 To tabla.Rows.Count - 1
                    If Not IsDBNull(tabla.Rows(i).Item("idPedcOMPRA")) Then
                        idPedcOMPRA = tabla.Rows(i).Item("idPedcOMPRA")

                        tabla2 = New DataTable
                        ' Lists the distinct delivery headers holding lines of this order,
                        ' including the header being processed. One row means this header is the
                        ' only one that served the order.
                        tabla2 = ngFicha.EjecutarSelect("SELECT ALCOMPRALIN.idALCOMPRACAB " & _
                                                        "FROM ALCOMPRALIN INNER JOIN PedcOMPRALinea ON ALCOMPRALIN.idPedcOMPRALinea = PedcOMPRALinea.idPedcOMPRALinea " & _
                                                        "WHERE PedcOMPRALinea.idPedcOMPRA=" & idPedcOMPRA & " " & _
                                                        "GROUP BY ALCOMPRALIN.idALCOMPRACAB, PedcOMPRALinea.idPedcOMPRA ", NEGGeneral.General.tipoAcceso.clsAccesoDB)

                        If tabla2.Rows.Count > 0 Then

                            Select Case tabla2.Rows.Count
                                ' This header is the only one serving the order, so the whole
                                ' order reverts to NO SERVIDO.
                                Case 1
                                    idEstado = idestadoPedcOMPRA("NO SERVIDO")
                                ' Other headers still hold deliveries for this order, so it
                                ' becomes PARCIALMENTE SERVIDO.
                                Case Else
                                    idEstado = idestadoPedcOMPRA("PARCIALMENTE SERVIDO")
                            End Select

                            ngFicha.EjecutarSQL("UPDATE PedcOMPRA " & _
                                           "SET idTipEstadoPedcOMPRA=" & idEstado & " " & _
                                           "WHERE idPedcOMPRA=" & idPedcOMPRA, NEGGeneral.General.tipoAcceso.clsAccesoDB)

                            Select Case tabla2.Rows.Count
                                Case 1
                                    ' Every line of the order goes back to PENDIENTE, not only the
                                    ' lines delivered on this header.
                                    idEstado = idestadoPedcOMPRALinea("PENDIENTE")
                                    ngFicha.EjecutarSQL("UPDATE PedcOMPRALinea " & _
                                                                    "SET idTipEstadoPedcOMPRALinea=" & idEstado & "  " & _
                                                                    "WHERE IDPedcOMPRA=" & idPedcOMPRA, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                Case Else
                                    tabla3 = New DataTable
                                    ' Order lines delivered on this header, each with the quantity
                                    ' its delivery line carried. The filter is on the header
                                    ' alone, so lines of any order referenced by the header are
                                    ' included.
                                    tabla3 = ngFicha.EjecutarSelect("SELECT pedcompralinea.idPedcOMPRALinea, ALCOMPRALIN.cantidad " & _
                                                                    "FROM PedcOMPRALinea LEFT OUTER JOIN ALCOMPRALIN " & _
                                                                    "ON PedcOMPRALinea.idPedcOMPRALinea=ALCOMPRALIN.idPedcOMPRALinea " & _
                                                                    "WHERE idALCOMPRACAB=" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                    If tabla3.Rows.Count > 0 Then
                                        For j = 0 To tabla3.Rows.Count - 1
                                            tabla4 = New DataTable
                                            tabla4 = ngFicha.EjecutarSelect("SELECT PEDCOMPRAlINEA.CANTSERVIDA " & _
                                                                         "FROM PedcOMPRALinea " & _
                                                                         "WHERE idPedcOMPRALinea=" & tabla3.Rows(j).Item("idPedcOMPRALinea"), NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                            If tabla4.Rows.Count > 0 Then
                                                ' This compares before recalculoCantidades subtracts
                                                ' anything. If the delivery quantity equals
                                                ' everything served, for example 10 against
                                                ' CANTSERVIDA 10, nothing served remains and the
                                                ' line becomes PENDIENTE; against CANTSERVIDA 15 it
                                                ' becomes PARCIALMENTE SERVIDO. CDbl makes the
                                                ' comparison numeric.
                                                If CDbl(tabla3.Rows(j).Item("cantidad")) = CDbl(tabla4.Rows(0).Item("CANTSERVIDA")) Then
                                                    idEstado = idestadoPedcOMPRALinea("PENDIENTE")
                                                Else
                                                    idEstado = idestadoPedcOMPRALinea("PARCIALMENTE SERVIDO")
                                                End If
                                                ngFicha.EjecutarSQL("UPDATE PedcOMPRALinea " & _
                                                                    "SET idTipEstadoPedcOMPRALinea=" & idEstado & " " & _
                                                                    "WHERE idPedcOMPRALinea=" & tabla3.Rows(j).Item("idPedcOMPRALinea"), NEGGeneral.General.tipoAcceso.clsAccesoDB)
                                            End If
                                        Next
                                    End If
                            End Select
                        End If
                        ' Runs after the state updates, so the CANTSERVIDA comparison above still
                        ' sees the quantities from before this header's amounts are handed back.
                        recalculoCantidades(pidTabla)
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cambiarEstadoPedcOMPRA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Moves each delivery line's Cantidad on header pidTabla from served back to pending on its
    ''' order line. For example, Cantidad 4 with CantPteServir 6 and CantServida 10 gives
    ''' CantPteServir 10 and CantServida 6.
    ''' </summary>
    Private Sub recalculoCantidades(ByVal pidTabla As Integer)
        Dim cantidadAlCompraLin As Double
        Dim cantidadPendiente As Double
        Dim cantidadServida As Double
        Dim nuevoCantidadPendiente As Double
        Dim nuevoCantidadServida As Double
        Dim tabla As DataTable
        Dim i As Integer
        Try
            tabla = New DataTable
            ' The LEFT JOIN pairs each delivery line of the header with the current pending and
            ' served quantities of its order line.
            tabla = ngFicha.EjecutarSelect("SELECT alcompralin.idalcompralin, alcompralin.Cantidad, pedcompralinea.idpedcompralinea, pedcompralinea.CantPteServir, pedcompralinea.CantServida " & _
                                           "FROM alcompralin LEFT OUTER JOIN pedcompralinea ON alcompralin.idpedcompralinea = pedcompralinea.idpedcompralinea " & _
                                           "WHERE alcompralin.idalcompracab =" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                For i = 0 To tabla.Rows.Count - 1
                    ' Option Strict Off lets these Object cells be assigned straight to Double
                    ' without explicit conversion.
                    cantidadAlCompraLin = tabla.Rows(i).Item("Cantidad")
                    cantidadPendiente = tabla.Rows(i).Item("CantPteServir")
                    cantidadServida = tabla.Rows(i).Item("CantServida")

                    nuevoCantidadPendiente = cantidadPendiente + cantidadAlCompraLin
                    nuevoCantidadServida = cantidadServida - cantidadAlCompraLin

                    ' The new values are passed through ngFicha.FormatoSql before being placed in
                    ' the statement text. The row is located by the order line id read with it.
                    ngFicha.EjecutarSQL("UPDATE pedcompralinea " & _
                                        "SET CantPteServir=" & ngFicha.FormatoSql(nuevoCantidadPendiente) & ", CantServida=" & ngFicha.FormatoSql(nuevoCantidadServida) & " " & _
                                        "WHERE pedcompralinea.idpedcompralinea=" & tabla.Rows(i).Item("idpedcompralinea"), NEGGeneral.General.tipoAcceso.clsAccesoDB)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "recalculoCantidades", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a tipEstadoPedcOMPRA description to its id, taking the first matching row. Like the
    ''' other lookups, it shows a message and yields 0 when nothing matches or the query fails.
    ''' </summary>
    Private Function idestadoPedcOMPRA(ByVal estado As String) As Integer
        Dim tabla As New DataTable
        Try
            tabla = ngFicha.EjecutarSelect("SELECT idtipEstadoPedcOMPRA " & _
                                           "FROM tipEstadoPedcOMPRA " & _
                                           "WHERE destipEstadoPedcOMPRA='" & estado & "'", NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                Dim valorEstadoPedcOMPRA As Integer = tabla.Rows(0).Item("idtipEstadoPedcOMPRA")
                Return valorEstadoPedcOMPRA
            Else
                MessageBox.Show("No existe ningún estado de pedido de compra con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "idestadoPedcOMPRA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup against TipEstadoPedCompraLinea. It is used for both the PENDIENTE and the
    ''' PARCIALMENTE SERVIDO line states.
    ''' </summary>
    Private Function idestadoPedcOMPRALinea(ByVal estado As String) As Integer
        Dim tabla As New DataTable
        Try
            tabla = ngFicha.EjecutarSelect("SELECT idTipEstadoPedCompraLinea " & _
                                           "FROM TipEstadoPedCompraLinea " & _
                                           "WHERE desTipEstadoPedCompraLinea='" & estado & "'", NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                Dim valorEstadoPedcOMPRALinea As Integer = tabla.Rows(0).Item("idTipEstadoPedCompraLinea")
                Return valorEstadoPedcOMPRALinea
            Else
                MessageBox.Show("No existe ningún estado de línea de pedido de compra con esa descripción: " & estado, "ESTADO NO VALIDO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "idEstadoPedcOMPRALinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Reads the PedCompraLinea ids of order pidTabla and sets idPedCompraLinea to -1 in every
    ''' RlPryPre row pointing at one of them. An order with no lines changes nothing.
    ''' </summary>
    Private Sub relacionPryPed(ByVal pidTabla As Integer)
        Dim tabla As DataTable
        Dim i As Integer
        Dim idPedCompraLinea As Integer

        Try
            tabla = ngFicha.EjecutarSelect("SELECT idPedCompraLinea " & _
                                           "FROM PedCompraLinea " & _
                                           "WHERE idPedCompra=" & pidTabla, NEGGeneral.General.tipoAcceso.clsAccesoDB)
            If tabla.Rows.Count > 0 Then
                For i = 0 To tabla.Rows.Count - 1
                    idPedCompraLinea = tabla.Rows(i).Item("idPedCompraLinea")
                    ngFicha.EjecutarSQL("UPDATE RlPryPre SET idPedCompraLinea=-1 WHERE idPedCompraLinea=" & idPedCompraLinea, NEGGeneral.General.tipoAcceso.clsAccesoDB)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "relacionPryPed", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

End Class
