' Keeps per-warehouse material stock in MatAlmacen in step with sale and purchase delivery lines,
' and with direct adjustments. Each update reads either the delivery line or the caller's values,
' checks the material's GestionStock flag, and loads the MatAlmacen row for that material and
' warehouse. It then computes the new stock and writes it back. Delivery lines are then marked
' with IDTIPESTADOSTOCK=1, which EstadoStockLinea reads back. Sales subtract, purchases add, and
' ActualizarStock adds a signed amount. All SQL runs through negocioFichas and is built in the
' shared CadenaSQL field, and most failures end in a message box rather than an exception.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DATConSQLServer
Imports NEGGeneral
Public Class Almacen
    Dim Conexion As New ConexionSQLSERVER
    Dim negocioGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Holds the SQL text of the current step; every method reassigns it before executing, and
    ''' GestionStock overwrites it too, so its content must not be relied on across calls.
    ''' </summary>
    Dim CadenaSQL As String

    ''' <summary>
    ''' Runs every SELECT, UPDATE, INSERT and CREATE in this class and supplies FormatoSql and
    ''' CalcularIdMaximo.
    ''' </summary>
    Dim negocioFichas As New NEGFichas.General

#Region "VENTAS "

    ''' <summary>
    ''' Applies one sale line to stock: reads the AlVentaLin row, subtracts its Cantidad from the
    ''' matching MatAlmacen stock, then flags the line as applied; an unknown line id does nothing.
    ''' </summary>
    Public Sub ActualizarStockVentaLinea(ByVal pidAlbaranLin As Integer)
        Dim Stock, StockNuevo As Double
        Dim dtAlbaran, dtAlmacen As New DataTable
        Try
            CadenaSQL = " SELECT idAlVentaLin,idMaterial,Cantidad, " & _
                "        idAlmacen, DesLinea " & _
                " FROM AlVentaLin " & _
                " WHERE idAlVentaLin=" & pidAlbaranLin & " "
            dtAlbaran = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
            If dtAlbaran.Rows.Count > 0 Then

                ' GestionStock also returns False when the material row is missing or the lookup
                ' fails, so those cases take the Else branch.
                If GestionStock(dtAlbaran.Rows(0).Item("idMaterial")) Then
                    ' A NULL idAlmacen turns into an empty string here, so a line without a
                    ' warehouse is skipped without any message.
                    If dtAlbaran.Rows(0).Item("idAlmacen").ToString() <> "" Then
                        Me.CadenaSQL = " SELECT idMatAlmacen,Stock, StockNegativo, StockSeguridad, NomAlmacen " & _
                                      " FROM  MatAlmacen INNER JOIN " & _
                                      "     Material ON MatAlmacen.idMaterial = Material.idMaterial INNER JOIN " & _
                                      "      Almacen ON MatAlmacen.idAlmacen = Almacen.idAlmacen  WHERE (MatAlmacen.IDALMACEN=" & _
                                      dtAlbaran.Rows(0).Item("IDALMACEN").ToString & " AND        MatAlmacen.IDMATERIAL=" & dtAlbaran.Rows(0).Item("IDMATERIAL").ToString & ")"

                        dtAlmacen = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                        Stock = dtAlbaran.Rows(0).Item("Cantidad")
                        ' Example: Stock 10 and Cantidad 4 give 6; Stock 3 and Cantidad 5 give -2.
                        ' If no MatAlmacen row exists, Rows(0) throws and the outer Catch shows
                        ' the message.
                        StockNuevo = CDbl(dtAlmacen.Rows(0).Item("Stock")) - Stock
                        ' And binds tighter than Or, so this reads (negative And StockNegativo) Or
                        ' non-negative: -2 is written only when the row allows negative stock,
                        ' while 6 is always written.
                        If (StockNuevo < 0 And CBool(dtAlmacen.Rows(0).Item("StockNegativo")) Or StockNuevo >= 0) Then
                            ' The value is formatted with thousands separators and two decimals,
                            ' e.g. 1234.5 becomes "1,234.50", before FormatoSql turns it into SQL
                            ' text.
                            Me.CadenaSQL = " UPDATE MATALMACEN " & _
                     " SET STOCK=" & negocioFichas.FormatoSql(StockNuevo.ToString("#,##0.00")) & "" & _
                     "  WHERE idMatAlmacen=" & CInt(dtAlmacen.Rows(0).Item("idMatAlmacen")) & ""
                            Try
                                negocioFichas.EjecutarSQL(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                                '.. actualizamos la línea de Albarán para ponerla como actualizada en stock..
                                CadenaSQL = " UPDATE ALVENTALIN " & _
                                              " SET IDTIPESTADOSTOCK=1 " & _
                                              " WHERE IDALVENTALIN=" & CInt(dtAlbaran.Rows(0).Item("idAlventaLin")) & ""
                                ' Runs only if the stock UPDATE above did not throw, so a line is
                                ' never flagged without its stock change; an SqlException here
                                ' leaves the stock changed but the line unflagged.
                                negocioFichas.EjecutarSQL(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)

                            Catch ex As SqlException
                                MessageBox.Show(ex.Message, "ActualizarStock_ACTUALIZAR MATALMACEN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End Try
                        Else
                            MessageBox.Show("No se puede actualizar stock para el material: " & _
                                            dtAlbaran.Rows(0).Item("DesLinea").ToString & "  y almacén: " & _
                                            dtAlmacen.Rows(0).Item("NomAlmacen").ToString & ", porque no permite stock negativo", "Actualizar Stock", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                Else
                    'Error si no tiene Almacen material
                    If CInt(dtAlbaran.Rows(0).Item("idMaterial")) <> -1 And CInt(dtAlbaran.Rows(0).Item("idMaterial")) <> 0 Then
                        ' Material ids -1 and 0 are skipped silently; any other material without
                        ' stock management gets this message.
                        MessageBox.Show("No se puede actualizar stock para el material: " & _
                                            dtAlbaran.Rows(0).Item("DesLinea").ToString & "  y almacén: " & _
                                            dtAlbaran.Rows(0).Item("idAlmacen").ToString & ", porque no tiene Gestión de Stock", "Actualizar Stock", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarStockVentaLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "COMPRAS "

    ''' <summary>
    ''' Applies one purchase line: adds its Cantidad to the MatAlmacen stock and flags the line. No
    ''' negative-stock check is made, since the result is written whatever its sign.
    ''' </summary>
    Public Sub ActualizarStockCompraLinea(ByVal pidAlbaranLin As Integer)
        Dim Stock, StockNuevo As Double
        Dim dtAlbaran, dtAlmacen As New DataTable

        Try
            CadenaSQL = " SELECT idAlCompraLin,idMaterial,Cantidad, " & _
                "        idAlmacen, DesLinea " & _
                " FROM AlCompraLin " & _
                " WHERE idAlCompraLin=" & pidAlbaranLin & " "
            dtAlbaran = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
            If dtAlbaran.Rows.Count > 0 Then

                If GestionStock(dtAlbaran.Rows(0).Item("idMaterial")) Then
                    ' As with sales, a NULL warehouse on the line skips the update silently.
                    If dtAlbaran.Rows(0).Item("idAlmacen").ToString() <> "" Then
                        Me.CadenaSQL = " SELECT idMatAlmacen,Stock, StockNegativo, StockSeguridad, NomAlmacen " & _
                                      " FROM  MatAlmacen INNER JOIN " & _
                                      "     Material ON MatAlmacen.idMaterial = Material.idMaterial INNER JOIN " & _
                                      "      Almacen ON MatAlmacen.idAlmacen = Almacen.idAlmacen  WHERE (MatAlmacen.IDALMACEN=" & _
                                      dtAlbaran.Rows(0).Item("IDALMACEN").ToString & " AND        MatAlmacen.IDMATERIAL=" & dtAlbaran.Rows(0).Item("IDMATERIAL").ToString & ")"

                        dtAlmacen = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                        Stock = dtAlbaran.Rows(0).Item("Cantidad")
                        ' Example: Stock 6 and Cantidad 4 give 10, which is written back and the
                        ' AlCompraLin row is flagged.
                        StockNuevo = CDbl(dtAlmacen.Rows(0).Item("Stock")) + Stock
                        Me.CadenaSQL = " UPDATE MATALMACEN " & _
                     " SET STOCK=" & negocioFichas.FormatoSql(StockNuevo.ToString("#,##0.00")) & "" & _
                     "  WHERE idMatAlmacen=" & CInt(dtAlmacen.Rows(0).Item("idMatAlmacen")) & ""
                        ' Same order as for sales: the stock UPDATE must succeed before the line
                        ' is marked with IDTIPESTADOSTOCK=1.
                        Try
                            negocioFichas.EjecutarSQL(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                            '.. actualizamos la línea de Albarán para ponerla como actualizada en stock..
                            CadenaSQL = " UPDATE AlCompraLin " & _
                                          " SET IDTIPESTADOSTOCK=1 " & _
                                          " WHERE IDAlCompraLin=" & CInt(dtAlbaran.Rows(0).Item("idAlCompraLin")) & ""
                            negocioFichas.EjecutarSQL(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)

                        Catch ex As SqlException
                            MessageBox.Show(ex.Message, "ActualizarStock_ACTUALIZAR MATALMACEN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Try
                    End If
                Else
                    'Error de actualización de stock 
                    Dim dtTmpError As New DataTable
                    Dim idMaterialInterror, idTMPErrorActuStock As Integer
                    ' Instead of a message, purchase lines whose material lacks stock management
                    ' are recorded in TMPErrorActuStock. The table is created on first use when
                    ' SysObjects has no object of that name.
                    dtTmpError = negocioFichas.EjecutarSelect("SELECT * FROM SysObjects WHERE name='TMPErrorActuStock'", NEGGeneral.General.tipoAcceso.Consulta)
                    If dtTmpError.Rows.Count < 1 Then
                        negocioFichas.EjecutarSQL("CREATE TABLE [dbo].[TMPErrorActuStock] ( " & _
            vbTab & "[idTMPErrorActuStock] [int] NULL , " & _
            vbTab & "[idMaterial] [int] NULL , " & _
            vbTab & "[desMaterial] [nvarchar] (400) NULL , " & _
            vbTab & "[desError] [nvarchar] (400) NULL " & _
            ") ON [PRIMARY] ", NEGGeneral.General.tipoAcceso.Consulta)
                    End If
                    ' The row id comes from CalcularIdMaximo on the log table, so each logged
                    ' error is numbered by the same routine used for MATALMACEN.
                    idTMPErrorActuStock = negocioFichas.CalcularIdMaximo("TMPErrorActuStock", NEGGeneral.General.tipoAcceso.Consulta)

                    ' A NULL material is logged as -1 so the integer can be concatenated into the
                    ' INSERT.
                    If Not IsDBNull(dtAlbaran.Rows(0).Item("idMaterial")) Then
                        idMaterialInterror = dtAlbaran.Rows(0).Item("idMaterial")
                    Else
                        idMaterialInterror = -1
                    End If

                    ' Single quotes in DesLinea are doubled so the description stays inside its
                    ' SQL string literal.
                    negocioFichas.EjecutarSQL("INSERT INTO TMPErrorActuStock " & _
                    "VALUES(" & idTMPErrorActuStock & ", " & idMaterialInterror & ", '" & dtAlbaran.Rows(0).Item("DesLinea").ToString.Replace("'", "''") & "', " & _
                                    "'No se puede actualizar stock, porque no tiene Gestión de Stock')", NEGGeneral.General.tipoAcceso.Consulta)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarStockCompraLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "En general "

    ''' <summary>
    ''' Adds a signed amount to a material's stock in a warehouse without touching any delivery
    ''' line. A negative pCantidad subtracts.
    ''' </summary>
    Public Sub ActualizarStock(ByVal pidMaterial As Integer, ByVal pDescMaterial As String, ByVal pidAlmacen As Integer, ByVal pCantidad As Double)
        Dim Stock, StockNuevo As Double
        Dim dtAlmacen As New DataTable
        Try
            If GestionStock(pidMaterial) Then
                If pidAlmacen.ToString() <> "" Then
                    Me.CadenaSQL = " SELECT idMatAlmacen,Stock, StockNegativo, StockSeguridad, NomAlmacen " & _
                                  " FROM  MatAlmacen INNER JOIN " & _
                                  "     Material ON MatAlmacen.idMaterial = Material.idMaterial INNER JOIN " & _
                                  "      Almacen ON MatAlmacen.idAlmacen = Almacen.idAlmacen  WHERE (MatAlmacen.IDALMACEN=" & _
                                  pidAlmacen.ToString & " AND        MatAlmacen.IDMATERIAL=" & pidMaterial.ToString & ")"

                    dtAlmacen = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                    Stock = pCantidad
                    ' Example: Stock 5 and pCantidad -8 give -3, which passes the check below only
                    ' if StockNegativo is set; Stock 5 and pCantidad 2 give 7, written
                    ' unconditionally.
                    StockNuevo = CDbl(dtAlmacen.Rows(0).Item("Stock")) + Stock
                    If (StockNuevo < 0 And CBool(dtAlmacen.Rows(0).Item("StockNegativo")) Or StockNuevo >= 0) Then
                        Me.CadenaSQL = " UPDATE MATALMACEN " & _
                 " SET STOCK=" & negocioFichas.FormatoSql(StockNuevo.ToString("#,##0.00")) & "" & _
                 "  WHERE idMatAlmacen=" & CInt(dtAlmacen.Rows(0).Item("idMatAlmacen")) & ""
                        Try
                            negocioFichas.EjecutarSQL(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)
                        Catch ex As SqlException
                            MessageBox.Show(ex.Message, "ActualizarStock_ACTUALIZAR MATALMACEN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Try
                    Else
                        ' Unlike the sale path, the description shown comes from the caller's
                        ' pDescMaterial rather than from a delivery line.
                        MessageBox.Show("No se puede actualizar stock para el material: " & _
                                        pDescMaterial & "  y almacén: " & _
                                        dtAlmacen.Rows(0).Item("NomAlmacen").ToString & ", porque no permite stock negativo", "Atualizar Stock", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                'Error si no tiene Almacen material
                MessageBox.Show("No se puede actualizar stock para el material: " & _
                                        pDescMaterial & "  y almacén: " & _
                                        pidAlmacen.ToString & ", porque no tiene Gestión de Stock", "Atualizar Stock", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActualizarStock", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the MatAlmacen rows flagged Predeterminado=1 for the material, with warehouse name,
    ''' safety stock, minimum lot, negative-stock flag and stock. The LEFT JOIN keeps rows whose
    ''' warehouse is missing, with NULL name.
    ''' </summary>
    Public Function AlmacenPredeterminado(ByVal idMaterial As Integer) As DataTable
        Dim dtAlmacen As New DataTable
        Try
            dtAlmacen = negocioFichas.EjecutarSelect(" SELECT Almacen.idAlmacen," & _
                   "        Almacen.NomAlmacen, " & _
                   "        MatAlmacen.StockSeguridad, " & _
                   "        MatAlmacen.LoteMin, " & _
                   "        MatAlmacen.StockNegativo, " & _
                   "        MatAlmacen.Stock " & _
                   " FROM MatAlmacen LEFT OUTER JOIN " & _
                   "      Almacen ON MatAlmacen.idAlmacen = Almacen.idAlmacen " & _
                   " WHERE (MatAlmacen.idMaterial = " & idMaterial & ")" & _
                   "        AND (MatAlmacen.Predeterminado = 1)", NEGGeneral.General.tipoAcceso.Consulta)
            Return dtAlmacen
        Catch ex As Exception
            ' Failures return the table without any message, so callers see zero rows;
            ' InsertarAlmacen then treats the new row as the default.
            Return dtAlmacen
        End Try
    End Function

    ''' <summary>
    ''' Ensures a MatAlmacen row exists for the warehouse and material. Returns the new idMatAlmacen
    ''' when one is created, -1 when one already existed, and 0 after a failure, since the function
    ''' then ends without a Return.
    ''' </summary>
    Public Function ComprobarAlmacenMaterial(ByVal pidAlmacen As Integer, ByVal pidMaterial As Integer, ByVal pStockNegativo As Boolean) As Integer
        Dim dtAlmacen As New DataTable
        Try
            dtAlmacen = negocioFichas.EjecutarSelect(" SELECT idMatAlmacen " & _
                " FROM MatAlmacen " & _
                " WHERE (idAlmacen = " & pidAlmacen & " AND idMaterial=" & pidMaterial & ")", NEGGeneral.General.tipoAcceso.Consulta)
            If dtAlmacen.Rows.Count = 0 Then
                Return InsertarAlmacen(pidAlmacen, pidMaterial, pStockNegativo)
            Else
                Return -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ComprobarAlmacenMaterial", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Creates the MatAlmacen row with zero stock and returns its id, or 0 if the insert fails.
    ''' </summary>
    Private Function InsertarAlmacen(ByVal idAlmacen As Integer, ByVal idMaterial As Integer, ByVal pStockNegativo As Boolean) As Integer
        Dim dtAlmacen As New DataTable
        Dim PredeterminadoMat, idMatAlmacen As Integer
        Try
            dtAlmacen = AlmacenPredeterminado(idMaterial)

            ' Only exactly one existing default row makes the new row non-default. With none, or
            ' with more than one, it is inserted as default.
            If dtAlmacen.Rows.Count = 1 Then
                PredeterminadoMat = 0
            Else
                PredeterminadoMat = 1
            End If
            idMatAlmacen = negocioFichas.CalcularIdMaximo("MATALMACEN", NEGGeneral.General.tipoAcceso.Consulta)

            ' The VALUES list is positional, so its eleven entries must match the MATALMACEN
            ' column order. CInt(True) is -1 in Visual Basic, so an allowed negative stock is
            ' stored as -1 and a forbidden one as 0.
            negocioFichas.EjecutarSQL(" INSERT INTO MATALMACEN " & _
             " VALUES (  " & idMatAlmacen & ", " & idMaterial & ", " & idAlmacen & ",  " & _
                          "0, 0,  " & PredeterminadoMat & ",  0,  0,  " & CInt(pStockNegativo) & ",  0,  0 )", NEGGeneral.General.tipoAcceso.Consulta)
            Return idMatAlmacen

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAlmacen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a material has stock management enabled. A missing material, or an error
    ''' after its message box, returns the Boolean default False.
    ''' </summary>
    Public Function GestionStock(ByVal pidMaterial As Integer) As Boolean
        Dim dt As New DataTable

        Try
            CadenaSQL = "SELECT GestionStock FROM MATERIAL WHERE idMaterial=" & pidMaterial & " "
            dt = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)

            If dt.Rows.Count > 0 Then
                ' The first column is converted implicitly to Boolean; a NULL value would throw
                ' and be reported by the Catch below.
                Return dt.Rows(0).Item(0)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GestionStock", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' True when the line in table tabla already has IDTIPESTADOSTOCK=1. The key column is built as
    ''' "id" plus the table name, e.g. AlVentaLin gives idAlVentaLin, so tabla must follow that
    ''' naming.
    ''' </summary>
    Public Function EstadoStockLinea(ByVal pidAlbaranLinea As Integer, ByVal tabla As String) As Boolean
        Dim dt As New DataTable
        Try

            dt = negocioFichas.EjecutarSelect(" SELECT idTipEstadoStock " & _
                        " FROM " & tabla & " " & _
                        " WHERE (id" & tabla & " = " & pidAlbaranLinea & " AND idtipEstadoStock=1)", NEGGeneral.General.tipoAcceso.Consulta)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After this message the function ends without a Return, so an error reports False.
            MessageBox.Show(ex.Message, "EstadoStockLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#End Region

End Class
