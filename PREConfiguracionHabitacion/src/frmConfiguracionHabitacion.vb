' Shows the resident's choice of free beds and moves the resident into the chosen one. The
' constructor loads every bed whose state is 0 into the grid, or, when there are none, offers to
' free the resident's current bed and closes. Ticking follows the focused row, so only one bed is
' chosen. On Asignar, GestionCambioHabitacion frees the current room and writes a history row. It
' then creates or updates the contract, marks the new bed occupied and updates
' Residente.Movimiento. ContratoResidente and CrearNuevoHistoricoMovimiento report their own
' errors through FalloAlGuardar, which decides the success message.
Imports NEGGeneralAdvGrid.Grid

Public Class frmConfiguracionHabitacion

    Dim NGSQL As New NEGGeneralAdvGrid.SQL
    Dim NegFicha As New NEGFichas.General
    ''' <summary>
    ''' Created only by the three-argument constructor, bound to the resident being moved; the
    ''' parameterless constructor leaves it Nothing.
    ''' </summary>
    Dim NGHistoricoMovimiento As NEGHistoricoMovimientoRes.General

    Dim idResidenteAsignar As Integer
    Dim idResContrato As Integer
    Dim idResHistoMovimiento As Integer
    ''' <summary>
    ''' Bed the resident held when the form opened; it is read only in the constructor's
    ''' no-free-beds branch.
    ''' </summary>
    Dim idCfgPlaHabitacionPlaza As Integer
    Dim Residente As String
    Dim PHabitacion As Double
    ''' <summary>
    ''' Dependency price added to the fee in ContratoResidente; it keeps its default of 0 when the
    ''' latest valuation has no price, and is forced to 0 for a concertado resident.
    ''' </summary>
    Dim PDependencia As Double
    ''' <summary>
    ''' Holds the table returned by the most recent ComprobarFilas call.
    ''' </summary>
    Dim DTDatos As New DataTable
    ''' <summary>
    ''' Set by the Catch of ContratoResidente and CrearNuevoHistoricoMovimiento, which report their own
    ''' errors and let GestionCambioHabitacion go on.
    ''' </summary>
    Dim FalloAlGuardar As Boolean

    ''' <summary>
    ''' Public so the caller can tell, after the form closes, whether the user left through Salir
    ''' (True) rather than Asignar.
    ''' </summary>
    Public SinAccion As Boolean

    Sub New(ByVal pidResidente As Integer, ByVal pResidente As String, ByVal pidCfgPlaHabitacionPlaza As Integer)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        idResidenteAsignar = pidResidente
        NGHistoricoMovimiento = New NEGHistoricoMovimientoRes.General(pidResidente)
        idCfgPlaHabitacionPlaza = pidCfgPlaHabitacionPlaza
        Residente = pResidente
        Me.Text = "Asignar habitación al Residente : " & pResidente

        ' HabitacionLibres runs its query here only to count rows; CargarPlazasLibres runs the
        ' same query again to fill the grid.
        If HabitacionLibres.Rows.Count > 0 Then
            CargarPlazasLibres()
        Else
            If MessageBox.Show("No hay habitaciones libres en la Residencia,no se va poder ubicar en otra habitación a ese Residente." & vbCrLf & "¿Aún desea liberar esa plaza y dejar a " & Residente & " sin plaza en la Residencia?", "Asignación de Residentes", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Frees the bed passed in by the caller, leaving the resident with no bed, before
                ' the form closes.
                NGHistoricoMovimiento.LiberarHabitacion(idCfgPlaHabitacionPlaza)
            End If
            Me.Close()
        End If

    End Sub

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub Asignar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAsignar.Click, TbTSalir.Click
        Try
            SinAccion = False
            ' Both buttons share this handler and are told apart by control name in upper case, so
            ' renaming either button makes its click do nothing.
            Select Case DirectCast(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Name.ToUpper
                Case "TBTSALIR"
                    SinAccion = True
                    Me.Close()
                Case "TBTNASIGNAR"
                    SinAccion = False
                    If MessageBox.Show("¿Estas seguro de que deseas asignar al Residente " & Residente & " a la siguiente habitación?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        ' GestionCambioHabitacion catches its own errors and returns False when no bed
                        ' was selected or a step failed, so success is told only when it was saved.
                        Dim Asignada As Boolean = GestionCambioHabitacion()
                        ' The form closes before the result message, so the message appears
                        ' without the grid behind it.
                        Me.Close()
                        If Asignada Then
                            MessageBox.Show("Habitación asignada correctamente", "Asignar Habitación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("No se ha asignado la habitación", "Asignar Habitación", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Asignar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GV_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GV.FocusedRowChanged
        Try
            ' Clears the tick on every row but the focused one and then ticks the focused one, so
            ' at most one bed is chosen at a time.
            For index As Integer = 0 To GV.RowCount - 1
                If index <> DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle Then
                    GV.SetRowCellValue(index, "Seleccion", False)
                End If
            Next
            GV.SetRowCellValue(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle, "Seleccion", True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GV_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Function GestionCambioHabitacion() As Boolean

        FalloAlGuardar = False
        Try
            Dim MovimientoConcertado As Boolean = False
            ' Private stays use movement type 5; concertado ones switch to 6 below. This number is
            ' what ObtenerIDHabitacion uses to find the room held now.
            Dim idResTipMovimiento As Integer = 5
            Dim movimiento As String = "ESTANCIA PERMANENTE RESIDENCIA"
            Dim PrecioHabitacion As Double

            'comprobar si es concertado para crearle un nuevo historico de concertado
            If NGSQL.EjecutarSelect(" SELECT *  FROM cfgplazaconcert  WHERE idresidente= " & idResidenteAsignar.ToString & "", tipoAcceso.Consulta).Rows.Count > 0 Then
                ' Any row in cfgplazaconcert for this resident makes the stay concertado: room
                ' price 0, contract type 2 and the CONCERTADO movement text.
                MovimientoConcertado = True
                idResTipMovimiento = 6
                movimiento = "ESTANCIA PERMANENTE RESIDENCIA ( CONCERTADO )"
            End If
            ' With no bed ticked nothing changes, so the resident keeps the bed held now.
            If Not Enumerable.Range(0, GV.RowCount).Any(Function(n) CBool(GV.GetRowCellValue(n, "Seleccion"))) Then Return False
            ' The current room is freed before any step on the new bed. If a later step fails, the
            ' old bed is already freed.
            NGHistoricoMovimiento.LiberarHabitacion(NGHistoricoMovimiento.ObtenerIDHabitacion(idResTipMovimiento))

            For n As Integer = 0 To GV.RowCount - 1
                ' Only one row can be ticked, so the values below are read from the focused row,
                ' which is that same ticked row.
                If GV.GetRowCellValue(n, "Seleccion") Then
                    ' The new history row uses movement type 9, plaza text "NO GENERA MOVIMIENTO"
                    ' and baja type 0. The start date is today's short date string in the current
                    ' culture.
                    CrearNuevoHistoricoMovimiento(idResidenteAsignar, Date.Now.ToShortDateString, CType(GV.GetRowCellValue(GV.FocusedRowHandle, "idTipHabitacion"), Integer), 9, CType(GV.GetRowCellValue(GV.FocusedRowHandle, "idCfgPlaHabitacionPlaza"), Integer), "NO GENERA MOVIMIENTO", GV.GetRowCellValue(GV.FocusedRowHandle, "Habitacion"), 0)

                    If MovimientoConcertado = False Then
                        PrecioHabitacion = GV.GetRowCellValue(GV.FocusedRowHandle, "Precio Habitacion")
                    End If

                    ' For a concertado stay the room costs nothing. For example, a 1200 room gives
                    ' a fee of 0 plus a dependency that ContratoResidente also sets to 0.
                    If MovimientoConcertado = True Then
                        PrecioHabitacion = 0.0
                    End If

                    ContratoResidente(PrecioHabitacion, GV.GetRowCellValue(GV.FocusedRowHandle, "Habitacion").ToString, MovimientoConcertado)
                    ' Errors from ActualizarPlaza, OcuparHabitacion and the UPDATE below are not
                    ' caught in those calls. They reach this function's Catch and make the result
                    ' False.
                    ActualizarPlaza(idResidenteAsignar, CType(GV.GetRowCellValue(GV.FocusedRowHandle, "idCfgPlaHabitacionPlaza"), Integer), EstadoPlaza.Ocupada)

                    NGHistoricoMovimiento.OcuparHabitacion(CType(GV.GetRowCellValue(GV.FocusedRowHandle, "idCfgPlaHabitacionPlaza"), Integer))

                    NGSQL.EjecutarSQL(" UPDATE Residente SET     Movimiento = '" & movimiento & "'" & _
                       "   WHERE (idResidente = " & idResidenteAsignar.ToString & ")", tipoAcceso.Consulta)
                    ' True only if neither the history insert nor the contract step set
                    ' FalloAlGuardar since it was reset at the start.
                    GestionCambioHabitacion = Not FalloAlGuardar

                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GestionCambioHabitacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Any step that throws here makes the function return False, but earlier steps stay
            ' saved.
            GestionCambioHabitacion = False
        End Try
    End Function

    Sub ContratoResidente(ByVal pPrecioHabitacion As Double, ByVal pHabitacion As String, ByVal pEsConcertado As Boolean)
        Dim DependenciaConsecuencia As String
        Dim TipResContrato As Integer
        Try

            ' Contract type 2 for concertado, 1 otherwise.
            If pEsConcertado = True Then
                TipResContrato = 2
            End If
            If pEsConcertado = False Then
                TipResContrato = 1
            End If

            ' Each call to DevolverValoracionGeriatrica runs the query again. Row 0 is the latest
            ' valuation, and its price decides whether the dependency is applied.
            If DevolverValoracionGeriatrica.Rows.Count > 0 Then
                If Not DevolverValoracionGeriatrica.Rows(0).Item(0) Is DBNull.Value Then

                    If pEsConcertado = True Then

                        PDependencia = 0.0
                        pPrecioHabitacion = 0.0
                    End If

                    If pEsConcertado = False Then
                        ' A private resident pays room plus dependency: room 1200 with dependency
                        ' 300 gives ImpCuota and ImpCuotaMasExtra of 1500.
                        PDependencia = CType(DevolverValoracionGeriatrica.Rows(0).Item(0), Double)
                    End If

                    DependenciaConsecuencia = DevolverValoracionGeriatrica.Rows(0).Item(1).ToString
                End If
            End If


            ' A resident who already has a contract row has it updated in place; otherwise a new
            ' row is inserted, so each resident keeps one contract row here.
            If ComprobarFilas(" * ", "RESCONTRATO", "(idResidente = " & idResidenteAsignar & ")") Then
                NGSQL.EjecutarSQL(" UPDATE RESCONTRATO SET    ImpCuota = " & NegFicha.FormatoSql(CType(pPrecioHabitacion + PDependencia, String)) & _
                                  ",   Habitacion = '" & Replace(pHabitacion, "'", "''") & "'" & _
 ",   Dependencia = '" & Replace(DependenciaConsecuencia, "'", "''") & "'" & _
                                  ",   ImpCuotaMasExtra = " & NegFicha.FormatoSql(CType(pPrecioHabitacion + PDependencia, String)) & _
     " WHERE (IDRESIDENTE = " & idResidenteAsignar & ")", tipoAcceso.Consulta)
            Else
                ' New key from CalcularIdMaximo on RESCONTRATO, stored in idResContrato.
                idResContrato = NegFicha.CalcularIdMaximo("RESCONTRATO", NEGGeneral.General.tipoAcceso.Consulta)
                NGSQL.EjecutarSQL("INSERT INTO ResContrato VALUES(  " & idResContrato & ", " & idResidenteAsignar & ", " & TipResContrato & ", " & NegFicha.FormatoSql(CType(pPrecioHabitacion + PDependencia, String)) & ",1,0,0,0, '" & PDependencia & "', '" & Replace(pHabitacion, "'", "''") & "', 0," & _
                               NegFicha.FormatoSql(CType(pPrecioHabitacion + PDependencia, String)) & ") ", tipoAcceso.Consulta)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "AlojarHabitacionResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The error is shown here and flagged so GestionCambioHabitacion goes on but reports
            ' failure.
            FalloAlGuardar = True
        End Try

    End Sub

    Function ComprobarFilas(ByVal pSelectSQL As String, ByVal pFromSQL As String, ByVal pWhereSQL As String) As Boolean

        Try
            ' The caller's text is joined into the SQL as given, and the result is kept in
            ' DTDatos.
            DTDatos = NGSQL.EjecutarSelect(" SELECT " & pSelectSQL & " FROM " & pFromSQL & " WHERE " & pWhereSQL & " ", tipoAcceso.Consulta)
            If DTDatos.Rows.Count > 0 Then
                Return True
            End If
        Catch ex As Exception
            ' A failing query and an empty result both give False. With zero rows the function
            ' ends without a Return and yields the Boolean default, False.
            Return False
        End Try
    End Function

    Sub CrearNuevoHistoricoMovimiento(ByVal pidResidente As Integer, ByVal pFecInicio As String, ByVal pidTipHabitacion As Integer, ByVal pidTipResMovimiento As Integer, ByVal pidCfgPlaHabitacionPlaza As Integer, ByVal pEsPlaza As String, ByVal pDescripcionHabitacion As String, ByVal pTipBaja As Integer)

        Try
            ' New key from CalcularIdMaximo on RESHISTOMOVIMIENTO. Values go in by column
            ' position, with two empty strings after the start date.
            idResHistoMovimiento = NegFicha.CalcularIdMaximo("RESHISTOMOVIMIENTO", NEGGeneral.General.tipoAcceso.Consulta)
            NGSQL.EjecutarSQL("INSERT INTO ResHistoMovimiento VALUES (  " & idResHistoMovimiento & ", " & pidResidente & ",'" & Replace(pFecInicio, "'", "''") & "','','', " & _
                                   pidTipHabitacion & ", " & pidTipResMovimiento & ",0, " & pidCfgPlaHabitacionPlaza & ",'" & Replace(pEsPlaza, "'", "''") & "','" & _
                                   Replace(pDescripcionHabitacion, "'", "''") & "', " & pTipBaja & ")", tipoAcceso.Consulta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearNuevoHistoricoMovimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FalloAlGuardar = True
        End Try
    End Sub

    Function DevolverValoracionGeriatrica() As DataTable
        ' The LEFT OUTER JOIN keeps a valuation with no matching dependency type. Its Precio comes
        ' back as DBNull, and ContratoResidente then leaves the fee without dependency.
        Return NGSQL.EjecutarSelect(" SELECT TipDependencia.Precio,TipDependencia.DesTipDependencia " & _
                                                " FROM ResValoracionGeriatrica LEFT OUTER JOIN       TipDependencia ON ResValoracionGeriatrica.idTipDependencia = TipDependencia.idTipDependencia  WHERE           (ResValoracionGeriatrica.idResidente = " & idResidenteAsignar & ") " & _
                                                " ORDER BY ResValoracionGeriatrica.idResValoracionGeriatrica DESC ", tipoAcceso.Consulta)
    End Function

    Sub ActualizarPlaza(ByVal pidResidente As Integer, ByVal pidPlaza As Integer, ByVal pTipEstadoPlaza As EstadoPlaza)
        ' The enum is joined in as its integer, so Ocupada writes idTipEstadoPlaza = 2 and links
        ' the bed to the resident.
        NGSQL.EjecutarSQL(" UPDATE CFGPLAHABITACIONPLAZA SET    idResidente = " & pidResidente & ",   idTipEstadoPlaza = " & pTipEstadoPlaza & " WHERE (IDCFGPLAHABITACIONPLAZA = " & pidPlaza & ")", tipoAcceso.Consulta)
    End Sub

    Private Sub CargarPlazasLibres()
        Try
            GC.DataSource = HabitacionLibres()
            GV.BestFitColumns()

            GV.Columns("idtipestadoplaza").Visible = False
            GV.Columns("idCfgPlaHabitacionPlaza").Visible = False
            GV.Columns("idTipHabitacion").Visible = False
            ' Hidden columns still hold their values, so GestionCambioHabitacion can read
            ' Habitacion, idTipHabitacion and idCfgPlaHabitacionPlaza from them.
            GV.Columns("Habitacion").Visible = False
            GV.Columns("Tipo Plaza").Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarPlazasLibres", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Function HabitacionLibres() As DataTable
        ' Seleccion starts as a false bit column that drives the single-choice tick. A missing
        ' room price comes back as 0. The WHERE on state 0 (Libre) also drops any room with no bed
        ' row, since its null state fails the test.
        Return NGSQL.EjecutarSelect("SELECT    " & _
                vbTab & "cast (0 as bit ) as Seleccion , " & _
                vbTab & "CfgPlaHabitacionPlaza.idCfgPlaHabitacionPlaza, " & _
                vbTab & "CfgPlaHabitacion.Descripcion AS Habitacion,  " & _
                vbTab & "CfgPlaHabitacion.idTipHabitacion, " & _
                vbTab & "TipHabitacion.DesTipHabitacion AS [Tipo Habitacion], " & _
                vbTab & "isnull(TipHabitacion.PrecioHabitacion,0) AS [Precio Habitacion], " & _
                vbTab & "CfgPlaHabitacionPlaza.Descripcion AS Plaza,  " & _
                vbTab & "TipPlaza.DesTipPlaza as [Tipo Plaza], " & _
                vbTab & "CfgPlaHabitacionPlaza.idTipEstadoPlaza as idtipestadoplaza " & _
                "FROM         TipPlaza INNER JOIN " & _
                "      CfgPlaHabitacionPlaza ON TipPlaza.idTipPlaza = CfgPlaHabitacionPlaza.idTipPlaza LEFT OUTER JOIN " & _
                "      Residente ON CfgPlaHabitacionPlaza.idResidente = Residente.idResidente RIGHT OUTER JOIN " & _
                "      CfgPlaHabitacion INNER JOIN " & _
                "      TipHabitacion ON CfgPlaHabitacion.idTipHabitacion = TipHabitacion.idTipHabitacion ON  " & _
                "      CfgPlaHabitacionPlaza.idCfgPlaHabitacion = CfgPlaHabitacion.idCfgPlaHabitacion LEFT OUTER JOIN " & _
                "      CfgPlanta ON CfgPlaHabitacion.idCfgPlanta = CfgPlanta.idCfgPlanta   " & _
                "WHERE     (CfgPlaHabitacionPlaza.idTipEstadoPlaza = 0)  ", tipoAcceso.Consulta)
    End Function

    ''' <summary>
    ''' Values match idTipEstadoPlaza in CFGPLAHABITACIONPLAZA.
    ''' </summary>
    Public Enum EstadoPlaza As Integer
        Libre = 0
        Reservada = 1
        Ocupada = 2
    End Enum
End Class
