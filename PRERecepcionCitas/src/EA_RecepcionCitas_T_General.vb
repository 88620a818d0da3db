''' <summary>
''' Shows the appointments in the date range chosen by the user in an inherited grid. Each
''' appointment can have billable concepts attached, and its observations, quantity, cheque (Talon)
''' and card terminal (Datafono) fields can be edited; the selected appointments can then be marked
''' as received. cargarGrid builds an EXEC statement from the two date pickers and the
''' comma-separated ids in cadenaFilasSeleccion, stores it in NombreProc and refreshes GV. Edits go
''' straight to AgeCita and AgeConcepto through NegFichas, with the SQL text written into the shared
''' field cadenaSQL. To keep column filters and checked rows across a reload, the code calls
''' guardarFiltros before cargarGrid and aplicarFiltros after it. Most edits first call
''' comprobarCitaFacturada, which refuses changes when the focused row is already invoiced.
''' </summary>
Public Class EA_RecepcionCitas_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid


#Region "Declaraciones"
    Private NGGeneral As New NEGGeneral.General
    Private tipStock As Boolean
    ''' <summary>
    ''' Shared buffer for the SQL text. Each method overwrites it just before it runs its own
    ''' statement, so its value never carries over from one call to the next.
    ''' </summary>
    Private cadenaSQL As String
    ''' <summary>
    ''' Object that runs nearly every query in this form. The tipoAcceso argument chooses between
    ''' Configuracion and Datos access for each call.
    ''' </summary>
    Private NegFichas As New NEGFichas.General
    ''' <summary>
    ''' Row index where the next selection scan in GV_CellValueChanging starts. The scan moves it
    ''' forward past each row it visits, and it goes back to 0 once a scan reaches the last row.
    ''' </summary>
    Private controlFila As Integer = 0
    Private filtroGrid As String = ""
    ''' <summary>
    ''' Filter memory with one row per grid column: [i,0] holds the column's filter string and [i,1]
    ''' holds its filter value as text, or Nothing. It is sized when the form is built, and
    ''' btnBuscar_Click reallocates it to the column count of the loaded grid.
    ''' </summary>
    Private cadenaFiltro(GV.Columns.Count - 1, 1) As String
    ''' <summary>
    ''' Comma-separated idAgeCita values sent as the third argument of the load statement, so that
    ''' checked appointments can be marked again after a reload. "-1" stands for an empty selection.
    ''' </summary>
    Private cadenaFilasSeleccion As String = "-1"
#End Region

#Region "Constructor"
    ''' <summary>
    ''' If designer initialisation fails, the error is shown and swallowed, and construction still
    ''' finishes.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        Try

            InitializeComponent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Prepares the action drop-down with a single entry, "Recepcionar citas", named
    ''' ActualizarDatos. It also switches the screen to Ficha mode.
    ''' </summary>
    Private Sub EA_PedVenta_T_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.ControlAlmacen = False
            CmBtnEjecutarProceso.Items.Add("Recepcionar citas")
            CmBtnEjecutarProceso.Items(0).Name = "ActualizarDatos"
            Me.tipoPantalla = enumTipoPantalla.Ficha
            ' Looks up idCfgCampo in CfgCampo by the form's internal name. If no configuration row
            ' exists, Rows(0) throws and the handler below shows the error.
            Me.idCfgCampo = NegFichas.EjecutarSelect(" SELECT idCfgCampo  FROM  CfgCampo  WHERE NombreInterno='PRERecepcionCitas.EA_RecepcionCitas_T_General'", NEGGeneral.General.tipoAcceso.Configuracion).Rows(0).Item(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EA_PedVenta_T_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the base action, then receives the appointments in dtFilasSeleccionadas. Caso is not
    ''' inspected, so every action takes this path. An appointment with any selected row that lacks
    ''' a billable concept is dropped entirely. The remaining rows write their concept onto
    ''' AgeConcepto, and those appointments are set to RECEPCIONADA=1. The grid is then reloaded
    ''' with its filters kept, and a summary is shown.
    ''' </summary>
    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        MyBase.EjecutarProceso(Caso)
        Dim cadenaIdAgeCita As String = ""
        Dim listAgeCitas As ArrayList
        Dim idAgeCitaLeido, idAgeConcepto As Integer
        Dim i, controlId As Integer
        Dim cadenaId As String

        Dim cadenaMensajeNoConceptosTodos As String
        Dim comprobadorNoConceptos As Boolean = False
        listAgeCitas = New ArrayList
        cadenaMensajeNoConceptosTodos = "Las siguientes citas no se han podido recepcionar por no tener un concepto asignado: " & vbCrLf & vbCrLf

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The cursor has to be restored here, because Exit Sub skips the reset at the end of
            ' the method.
            If Me.dtFilasSeleccionadas.Rows.Count = 0 Then
                MessageBox.Show("No ha seleccionado ninguna cita para recepcionar", "Recepcionar citas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            '_______________________________________________________________________________________________________________________________
            'Comprobar si hay algun concepto que no está vinculado a las entidades facturables, esas citas no se recepcionan
            '_____________________________________________________________________________________________________________
            Me.dtFilasSeleccionadas.DefaultView.RowFilter = "idRlEntCnt IS NULL"

            ' Consecutive rows with the same idAgeCita add a single entry. For example, view ids
            ' 5, 5, 7 give listAgeCitas = [5, 7] and two message lines. controlId starts at 0, so
            ' the first row always counts as a new appointment unless its id is 0.
            For i = 0 To dtFilasSeleccionadas.DefaultView.Count - 1
                If controlId <> CInt(dtFilasSeleccionadas.DefaultView.Item(i).Item("idAgeCita")) Then
                    'AQUI ES DONDE CAMBIAMOS DE CITA 
                    listAgeCitas.Add(dtFilasSeleccionadas.DefaultView.Item(i).Item("idAgeCita"))
                    controlId = dtFilasSeleccionadas.DefaultView.Item(i).Item("idAgeCita")
                    ' Each dropped appointment adds one line to the warning, with the patient and
                    ' the short date.
                    cadenaMensajeNoConceptosTodos = cadenaMensajeNoConceptosTodos & "     - " & dtFilasSeleccionadas.DefaultView.Item(i).Item("Paciente").ToString & ", día " & CDate(dtFilasSeleccionadas.DefaultView.Item(i).Item("Fecha")).ToShortDateString() & vbCrLf
                End If
            Next

            ' Restores the unfiltered view. The Select and Rows access below ignore DefaultView in
            ' any case.
            dtFilasSeleccionadas.DefaultView.RowFilter = ""


            ' Deletes every selected row of a dropped appointment, including rows that do have a
            ' concept, so an appointment that is only partly assigned is never received.
            For Each idAgeCitaLeido In listAgeCitas
                Dim Registro As DataRow

                For Each Registro In dtFilasSeleccionadas.Select("idAgeCita=" & idAgeCitaLeido)
                    Registro.Delete()
                    comprobadorNoConceptos = True

                Next
                ' AcceptChanges takes the deleted rows out of Rows. Without it, the index loop
                ' below would read deleted rows, and reading a field of a deleted row throws.
                Me.dtFilasSeleccionadas.AcceptChanges()
            Next


            ' After the purge, each remaining row belongs to an appointment whose selected rows
            ' all have an idRlEntCnt.
            For i = 0 To Me.dtFilasSeleccionadas.Rows.Count - 1

                cadenaId = dtFilasSeleccionadas.Rows(i).Item("idRlEntCnt").ToString

                If cadenaId <> "" Then

                    ' The id is added once per row, so an appointment with several concept rows
                    ' repeats in the list. Rows (5,c1), (5,c2), (7,c3) give "5,5,7,", which the IN
                    ' clause accepts.
                    cadenaIdAgeCita = cadenaIdAgeCita & dtFilasSeleccionadas.Rows(i).Item("idAgeCita").ToString & ","
                    If dtFilasSeleccionadas.Rows(i).Item("idAgeConcepto").ToString <> "" Then

                        ' Only rows that already have an AgeConcepto get their idRlEntCnt written.
                        ' A row without one still counts for reception.
                        idAgeConcepto = dtFilasSeleccionadas.Rows(i).Item("idAgeConcepto")

                        Me.cadenaSQL = " UPDATE AgeConcepto SET idRlEntCnt=" & cadenaId & "  WHERE idAgeConcepto =" & CStr(idAgeConcepto) & ""
                        NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)

                    End If



                End If

            Next
            ' When every selected appointment was dropped, no update and no reload happen; only
            ' the warning is shown.
            If cadenaIdAgeCita <> "" Then
                ' Removes the trailing comma, so "5,5,7," becomes "5,5,7".
                cadenaIdAgeCita = cadenaIdAgeCita.Substring(0, cadenaIdAgeCita.Length - 1)
                Me.cadenaSQL = "UPDATE AGECITA SET RECEPCIONADA=1 WHERE IDAGECITA IN (" & cadenaIdAgeCita & ")"
                NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
                'guardar filtro aplicados, paginación, fila seleccionada
                guardarFiltros()
                'seleccionamos todos los elementos
                cadenaFilasSeleccion = "-1"
                ' guardarFiltros stores the checked ids, but the line above replaces them with
                ' "-1". The reload therefore uses the same value as an empty selection, and
                ' aplicarFiltros then restores only the column filters.
                cargarGrid()
                aplicarFiltros()
            End If


            ' If any appointment was dropped, the warning lists it, even when others were
            ' received. The success message appears only when nothing was dropped.
            If comprobadorNoConceptos Then
                MessageBox.Show(cadenaMensajeNoConceptosTodos, "Citas no recepcionadas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Las citas se han recepcionado correctamente", "Citas recepcionadas", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProceso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the grid for the chosen dates. It then reallocates cadenaFiltro to the loaded column
    ''' count, with every entry set to Nothing, which throws away any saved filters.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            cargarGrid()
            cadenaFiltro = New String(Me.GV.Columns.Count - 1, 1) {}
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the grid: it checks the selection list, stores the load statement in NombreProc,
    ''' refreshes, and then sets up the concept button column, the column order and widths, the
    ''' hidden keys and the invoiced highlight.
    ''' </summary>
    Private Sub cargarGrid()
        Try
            ' guardarFiltros leaves this empty when no row is checked; the load statement needs
            ' "-1" instead.
            If Me.cadenaFilasSeleccion = "" Then
                Me.cadenaFilasSeleccion = "-1"
            End If
            ' Limits the selection text sent to the statement. Two hundred 4-digit ids take 800 +
            ' 199 commas = 999 characters, and 997 passes; 201 ids give 1004, and 1002 is refused.
            ' When refused, the grid is not refreshed at all.
            If Me.cadenaFilasSeleccion.Length - 2 >= 1000 Then
                MessageBox.Show("Ha seleccionado demasiadas citas, para poder continuar desmarque alguna", "Cargar citas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The dates are passed as the text the pickers display, and the id list is passed as
            ' one quoted string argument.
            Me.NombreProc = "EXEC PEA_EA_RecepcionCitas_T_General '" & Me.dtFecInicio.Text & "', '" & Me.dtFecFin.Text & "','" & Me.cadenaFilasSeleccion & "'"
            Me.RefrescarGrid()
            Me.RefrescarGrid()
            ' When the result is empty, the column setup and the highlight below are skipped.
            If Me.GV.RowCount = 0 Then
                Exit Sub
            End If

            ' The idRlEntCnt column gets a button and the caption of the concept search that
            ' ButtonEdit_ButtonClick handles.
            crearBotonEspecial("idRlEntCnt")
            Me.GV.Columns("idRlEntCnt").Caption = "Buscar concepto facturable"
            Me.GV.Columns("idRlEntCnt").ToolTip = "Buscar concepto facturable"

            ' Talon and Datafono are given fixed positions and widths, whatever order the load
            ' statement returns.
            Me.GV.Columns("Talon").VisibleIndex = 13
            Me.GV.Columns("Datafono").VisibleIndex = 14

            Me.GV.Columns("Talon").Width = 46
            Me.GV.Columns("Datafono").Width = 63

            ocultarColumnas()
            cargarCondicion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a row-wide style to rows whose Facturada equals True: a vertical gradient from red to
    ''' white.
    ''' </summary>
    Private Sub cargarCondicion()
        Dim FormatCondition As New DevExpress.XtraGrid.StyleFormatCondition
        FormatCondition = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GV.Columns("Facturada"), Nothing, True)
        FormatCondition.Appearance.BackColor = System.Drawing.Color.Red
        FormatCondition.Appearance.BackColor2 = System.Drawing.Color.White
        FormatCondition.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        FormatCondition.ApplyToRow = True
        Me.GV.FormatConditions.Add(FormatCondition)
    End Sub

    ''' <summary>
    ''' Marks every selected appointment as received without checking for concepts, which
    ''' EjecutarProceso does check. It then refreshes the grid and hides the key columns again.
    ''' </summary>
    Private Sub btnRecepcionarCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.dtFilasSeleccionadas.Rows.Count = 0 Then
            MessageBox.Show("No ha seleccionado ninguna cita para recepcionarla", "Recepcionar citas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim cadenaIdAgeCita As String
        Dim i As Integer
        Try

            For i = 0 To Me.dtFilasSeleccionadas.Rows.Count - 1
                cadenaIdAgeCita = cadenaIdAgeCita & Me.dtFilasSeleccionadas.Rows(i).Item("idAgeCita").ToString & ","
            Next
            ' The check at the top ensures at least one row, so the string ends in a comma and
            ' trimming one character is always valid.
            cadenaIdAgeCita = cadenaIdAgeCita.Substring(0, cadenaIdAgeCita.Length - 1)
            Me.cadenaSQL = "UPDATE AGECITA SET RECEPCIONADA=1 WHERE IDAGECITA IN (" & cadenaIdAgeCita & ")"
            NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)

            RefrescarGrid()
            ocultarColumnas()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnRecepcionarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "buscarEntFacturable"

    ''' <summary>
    ''' Lets the user pick a billable concept for the focused row from those linked to the row's
    ''' billable entity. The choice goes into the grid cells and into that row's AgeConcepto. A row
    ''' with no billable entity, or an invoiced row, is refused.
    ''' </summary>
    Public Overrides Sub ButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim idAgeCita As Integer

            If Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idEntFacturable").ToString = "" Then
                MessageBox.Show("Esta cita no tiene ninguna entidad facturable", "Buscar concepto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Me.comprobarCitaFacturada() Then
                Exit Sub
            End If

            ' The search lists idRlEntCnt, Descripcion and Precio for the row's idEntFacturable.
            ' Precio is given as the extra column and comes back through DevolverColOpcional1.
            Dim buscarConcepto As New PREHerramientaBuscar.FRMBuscar("idCntFacturable", "idCntFacturable", " SELECT RlEntCnt.idRlEntCnt,CntFacturable.Descripcion,RlEntCnt.Precio FROM CntFacturable INNER JOIN    RlEntCnt ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable  WHERE RlEntCnt.idEntFacturable=" & Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idEntFacturable").ToString & "", "Precio", "", Nothing)
            buscarConcepto.ShowDialog(Me)
            ' If the dialog is closed without a choice, or the choice has no description, the row
            ' is left unchanged.
            If buscarConcepto.DevolverColID <> Nothing AndAlso buscarConcepto.DevolverColDesc <> "" Then
                Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idRlEntCnt", buscarConcepto.DevolverColID)
                Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Concepto facturable", buscarConcepto.DevolverColDesc)
                Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Precio", buscarConcepto.DevolverColOpcional1)
                Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Cantidad", 1)

                ' When the row has no AgeConcepto yet, one is inserted and its new id is written
                ' into the row. The local idAgeCita then holds that concept id, not an appointment
                ' id.
                If CType(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto"), Object) Is DBNull.Value Then
                    idAgeCita = Me.añadirConceptoCita(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita"))
                    Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto", idAgeCita)
                Else
                    idAgeCita = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto")
                End If

                ' Saves the chosen idRlEntCnt onto the concept row, so the database matches the
                ' cells that were just set.
                Me.guardarConceptoCita(idAgeCita, buscarConcepto.DevolverColID)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ButtonEdit_ButtonClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Hides the key columns by name. If a name is missing from the result, the lines after it are
    ''' not reached and the error is shown.
    ''' </summary>
    Private Sub ocultarColumnas()

        Try
            Me.GV.Columns("idAgeCita").Visible = False
            Me.GV.Columns("idTipAgecita").Visible = False
            Me.GV.Columns("idEntFacturable").Visible = False
            Me.GV.Columns("idPaciente").Visible = False
            Me.GV.Columns("idPersonal").Visible = False
            Me.GV.Columns("idTipSala").Visible = False
            Me.GV.Columns("idTipRegistro").Visible = False
            Me.GV.Columns("idAgeTratamiento").Visible = False
            Me.GV.Columns("idAgeConcepto").Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ocultarColumnas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub


    ''' <summary>
    ''' Adds empty concepts to the focused appointment, then reloads the grid with its filters and
    ''' checked rows kept, in the order guardarFiltros, cargarGrid, aplicarFiltros.
    ''' </summary>
    Private Sub btnAñadirConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirConcepto.Click
        Dim idAgeCita As Integer
        Dim controlUltimoConcepto As New Integer
        controlUltimoConcepto = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            ' A negative handle means there is no data row under focus, so nothing is added.
            If Me.GV.FocusedRowHandle >= 0 Then
                idAgeCita = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita")
                Me.comprobarRegistrosAgeConsulta(idAgeCita)

                Me.guardarFiltros()
                Me.cargarGrid()
                Me.aplicarFiltros()
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAñadirConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts an empty AgeConcepto for pidAgeCita and returns its id. The values are positional;
    ''' crearConceptoCita shows that the third is idRlEntCnt and the last two are Talon and
    ''' Datafono, written here as 0. The invoiced check reads the focused grid row, not pidAgeCita.
    ''' When that check refuses, or the insert fails, the result is the Integer default 0.
    ''' </summary>
    Private Function añadirConceptoCita(ByVal pidAgeCita As Integer) As Integer
        Dim idAgeConcepto As Integer
        Try
            If Me.comprobarCitaFacturada Then
                Exit Function
            End If
            ' The new key comes from CalcularIdMaximo on AgeConcepto, not from the database on
            ' insert.
            idAgeConcepto = NegFichas.CalcularIdMaximo("AgeConcepto", NEGGeneral.General.tipoAcceso.Datos)
            Me.cadenaSQL = "INSERT INTO AgeConcepto VALUES (" & CStr(idAgeConcepto) & "," & CStr(pidAgeCita) & ",NULL,NULL,NULL,0,0)"
            NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
            añadirConceptoCita = idAgeConcepto
        Catch ex As Exception
            MessageBox.Show(ex.Message, "añadirConceptoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' Counts the appointment's AgeConcepto rows. With none, it adds two empty concepts; otherwise
    ''' it adds one. So 0 rows become 2, and 1 row becomes 2.
    ''' </summary>
    Private Sub comprobarRegistrosAgeConsulta(ByVal pidAgeCita As Integer)
        Try
            Me.cadenaSQL = "SELECT COUNT(*) AS Total" & _
                            " FROM   AgeConcepto" & _
                            " WHERE  idAgecita =" & pidAgeCita

            If CInt(Me.NegFichas.EjecutarSelect(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos).Rows(0).Item(0)) = 0 Then
                Me.añadirConceptoCita(pidAgeCita)
                Me.añadirConceptoCita(pidAgeCita)
            Else
                Me.añadirConceptoCita(pidAgeCita)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarRegistrosAgeConsulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps every grid row of one appointment checked or unchecked together. A change in the
    ''' selection column is copied to all rows with the same idAgeCita. An invoiced row is forced
    ''' back to unchecked.
    ''' </summary>
    Private Sub GV_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GV.CellValueChanging
        Me.Cursor = Cursors.WaitCursor
        ' Negative handles, such as group or new-item rows, hold no appointment and are ignored.
        If e.RowHandle < 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        If e.Column.Name.ToUpper = "COLSELECCION" Then

            If Me.comprobarCitaFacturada Then
                Me.GV.SetRowCellValue(e.RowHandle, "Seleccion", False)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Dim idAgecitaActu As Integer
            idAgecitaActu = CType(Me.GV.GetRowCellValue(e.RowHandle, "idAgeCita"), Integer)

            Dim i As Integer

            ' The scan starts at controlFila. After a full pass controlFila equals RowCount, for
            ' example 6 on a six-row grid, and the check below puts it back to 0 for the next
            ' change.
            For i = Me.controlFila To Me.GV.RowCount - 1
                Me.controlFila = i + 1
                If CType(Me.GV.GetRowCellValue(i, "idAgeCita"), Integer) = idAgecitaActu Then
                    Me.GV.SetRowCellValue(i, "Seleccion", e.Value)
                End If
            Next
            If Me.controlFila = Me.GV.RowCount Then
                Me.controlFila = 0


                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns True after warning when the focused row's Facturada is true. With an empty grid no
    ''' value is assigned, so the function returns the Boolean default False.
    ''' </summary>
    Private Function comprobarCitaFacturada() As Boolean
        'Devuelve True si la cita está facturada y no se puede hacer nada
        If Me.GV.RowCount > 0 Then
            If CBool(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "Facturada")) Then
                MessageBox.Show("Esta cita ya está facturada, no se puede realizar ninguna modificación", "Cita facturada", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            End If
            Return False
        End If

    End Function

    ''' <summary>
    ''' Deletes the focused row's AgeConcepto by id after a Yes confirmation that shows the concept,
    ''' patient and day. The reload runs without guardarFiltros or aplicarFiltros, so saved filters
    ''' and checked rows are not restored.
    ''' </summary>
    Private Sub btnEliminarConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarConcepto.Click
        Try

            If Me.comprobarCitaFacturada Then
                Exit Sub
            End If
            ' The wait cursor is set only after the invoiced check, so the early exit above leaves
            ' the normal cursor.
            Me.Cursor = Cursors.WaitCursor
            If MessageBox.Show("Se va a a eliminar el siguiente concepto: " & vbCrLf & vbCrLf & "    - Concepto: " & Me.GV.GetFocusedRowCellValue("Concepto facturable").ToString & vbCrLf & "    - Paciente: " & Me.GV.GetFocusedRowCellValue("Paciente").ToString & vbCrLf & "    - Día: " & Me.GV.GetFocusedRowCellValue("Fecha").ToString & vbCrLf & vbCrLf & " ¿ Desea continuar ?", "Eliminar concepto", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Me.cadenaSQL = "DELETE FROM AgeConcepto WHERE idAgeConcepto=" & CInt(Me.GV.GetFocusedRowCellValue("idAgeConcepto"))
                Me.NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
                Me.cargarGrid()
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnEliminarConcepto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every column filter and wipes cadenaFiltro, so a later aplicarFiltros finds nothing
    ''' to restore.
    ''' </summary>
    Private Sub btnLimpiarBusquedas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarBusquedas.Click
        'Cuando limpiamos busquedas hay que eliminar filtros y borrar las matrices de filtros.
        'Limpiamos los filtros del grid
        Try
            Dim i As Integer
            For i = 0 To Me.GV.Columns.Count - 1
                Me.GV.Columns(i).ClearFilter()
                ' Clearing the whole array on each pass has the same result as clearing it once.
                Array.Clear(Me.cadenaFiltro, 0, Me.cadenaFiltro.Length)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnLimpiarBusquedas_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'Guardamos en una matriz los filtros aplicados en el grid
    Private Sub guardarFiltros()
        ' Saves each column's FilterString and filter value into cadenaFiltro by column index. It
        ' then rebuilds cadenaFilasSeleccion from the checked rows of the grid's DataTable.
        Dim indiceColumnaFiltrada As Integer
        Dim tablaTemporalSeleccionados As New DataTable
        Dim colSeleccion As Integer = -1
        Try
            For indiceColumnaFiltrada = 0 To Me.GV.Columns.Count - 1
                Me.cadenaFiltro.SetValue(Me.GV.Columns(indiceColumnaFiltrada).FilterInfo.FilterString.ToString(), indiceColumnaFiltrada, 0)

                ' A column with no filter value stores Nothing, which tells aplicarFiltros to
                ' leave that column alone.
                If Me.GV.Columns(indiceColumnaFiltrada).FilterInfo.Value Is Nothing Then
                    Me.cadenaFiltro.SetValue(Nothing, indiceColumnaFiltrada, 1)
                Else
                    Me.cadenaFiltro.SetValue(Me.GV.Columns(indiceColumnaFiltrada).FilterInfo.Value.ToString, indiceColumnaFiltrada, 1)
                End If
            Next

            ' Guardamos el identificador de las citas seleccionadas para poder volver a marcarlas despues
            Me.cadenaFilasSeleccion = ""

            ' The grid source must be a DataTable. Any other source makes CType throw, and the
            ' error is shown.
            tablaTemporalSeleccionados = CType(Me.GC.DataSource, DataTable)
            tablaTemporalSeleccionados.DefaultView.RowFilter = "Seleccion=True"
            Dim registro As DataRowView
            If tablaTemporalSeleccionados.DefaultView.Count > 0 Then
                For Each registro In tablaTemporalSeleccionados.DefaultView
                    ' Repeated ids next to each other are written once. Checked rows 5, 5, 7 give
                    ' "5,7,".
                    If colSeleccion = -1 Or colSeleccion <> CType(registro.Item("idAgeCita"), Integer) Then
                        Me.cadenaFilasSeleccion = Me.cadenaFilasSeleccion & registro.Item("idAgeCita").ToString & ","
                    End If

                    colSeleccion = CType(registro.Item("idAgeCita"), Integer)
                Next

                ' Removes the trailing comma, giving "5,7". When nothing is checked, the string
                ' stays empty.
                Me.cadenaFilasSeleccion = Me.cadenaFilasSeleccion.Substring(0, Me.cadenaFilasSeleccion.Length - 1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarFiltros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Resets the selection list, then rebuilds the filter of each column whose saved value is not
    ''' Nothing. The indexes must match those used by guardarFiltros, so the reload must return the
    ''' same columns in the same order.
    ''' </summary>
    Private Sub aplicarFiltros()
        Dim column As Integer
        Try
            Me.cadenaFilasSeleccion = "-1"

            'recuperamos los filtros aplicados en el grid
            For column = 0 To Me.GV.Columns.Count - 1
                If Me.cadenaFiltro.GetValue(column, 1) IsNot Nothing Then
                    ' Values saved as "True" or "False" are turned back into Booleans, so
                    ' check-box columns are compared with a Boolean and not with text.
                    If Me.cadenaFiltro.GetValue(column, 1).ToString.ToUpper = "FALSE" Or Me.cadenaFiltro.GetValue(column, 1).ToString.ToUpper = "TRUE" Then
                        Me.GV.Columns(column).FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.AutoFilter, CBool(Me.cadenaFiltro.GetValue(column, 1)), Me.cadenaFiltro.GetValue(column, 0).ToString)
                    Else
                        Me.GV.Columns(column).FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.AutoFilter, Me.cadenaFiltro.GetValue(column, 1), Me.cadenaFiltro.GetValue(column, 0).ToString)
                    End If
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "recuperarFiltros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Links an existing AgeConcepto row to the billable concept pidRlAgeConcepto by setting its
    ''' idRlEntCnt.
    ''' </summary>
    Private Sub guardarConceptoCita(ByVal pidAgeConcepto As Integer, ByVal pidRlAgeConcepto As Integer)
        Try
            Me.cadenaSQL = "UPDATE AGECONCEPTO SET idRlEntCnt=" & pidRlAgeConcepto & " WHERE IDAGECONCEPTO=" & pidAgeConcepto
            Me.NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarConceptoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the appointment's concept rows for one billable concept with pCantidad identical
    ''' rows. Each row gets its own CalcularIdMaximo id and the given Talon and Datafono flags.
    ''' pCantidad 3 leaves three rows; pCantidad 0 only deletes.
    ''' </summary>
    Private Sub crearConceptoCita(ByVal pidAgeCita As Integer, ByVal pidRlAgeConcepto As Integer, ByVal pCantidad As Integer, ByVal pTalon As Boolean, ByVal pDF As Boolean)
        Try
            Dim idAgeConcepto As Integer
            Dim contador As Integer
            Me.cadenaSQL = "DELETE FROM AGECONCEPTO WHERE idAgeCita=" & pidAgeCita & " AND idRlEntCnt=" & pidRlAgeConcepto
            Me.NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
            For contador = 0 To pCantidad - 1

                idAgeConcepto = NegFichas.CalcularIdMaximo("AGECONCEPTO", NEGGeneral.General.tipoAcceso.Datos)
                ' CInt(True) is -1 in Visual Basic, so the flags are written as -1 or 0.
                Me.cadenaSQL = "INSERT INTO AGECONCEPTO VALUES(" & idAgeConcepto & "," & pidAgeCita & "," & pidRlAgeConcepto & ",NULL,NULL," & CInt(pTalon) & "," & CInt(pDF) & ")"
                NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearConceptoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#Region "modificarValoresCitas"

    ''' <summary>
    ''' Saves an appointment's observations. Single quotes are doubled, so a quote in the text stays
    ''' inside the SQL literal.
    ''' </summary>
    Private Sub modificarCitas(ByVal pidAgecita As Integer, ByVal pObservaciones As String)
        Try
            Me.cadenaSQL = " UPDATE AGECITA SET " & _
                            " Observaciones='" & Replace(pObservaciones, "'", "''") & "' " & _
                            " WHERE IDAGECITA=" & pidAgecita

            Me.NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "modifiarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the cheque flag of one concept row as CInt of the Boolean, which is -1 or 0.
    ''' </summary>
    Private Sub modificarCitaTalon(ByVal pidAgeConcepto As Integer, ByVal pValor As Boolean)
        Try
            Me.cadenaSQL = " UPDATE AGECONCEPTO SET " & _
                            " Talon=" & CInt(pValor) & _
                            " WHERE IDAGECONCEPTO=" & pidAgeConcepto

            Me.NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "modificarCitaTalon", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the card terminal flag of one concept row, in the same -1 or 0 form as the cheque
    ''' flag.
    ''' </summary>
    Private Sub modificarCitaDatafono(ByVal pidAgeConcepto As Integer, ByVal pValor As Boolean)
        Try
            Me.cadenaSQL = " UPDATE AGECONCEPTO SET " & _
                            " Datafono=" & CInt(pValor) & _
                            " WHERE IDAGECONCEPTO=" & pidAgeConcepto

            Me.NegFichas.EjecutarSQL(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "modificarCitaDatafono", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Enter commits the value being edited in the focused column. Observations, quantity, cheque
    ''' and card terminal each have their own case. Other columns and other keys do nothing.
    ''' </summary>
    Private Sub GV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GV.KeyDown
        Dim idAgeConcepto As Integer
        If Me.GV.FocusedRowHandle < 0 Then Exit Sub
        Try
            If e.KeyCode = Keys.Enter Then

                Select Case Me.GV.FocusedColumn.Name.ToUpper
                    Case "COLOBSERVACIONES"

                        If Me.comprobarCitaFacturada Then
                            Exit Sub
                        End If
                        ' The editor's text is the value being typed, which the grid has not yet
                        ' committed.
                        Me.modificarCitas(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita"), Me.GV.ActiveEditor.Text)
                    Case "COLCANTIDAD"

                        If Me.comprobarCitaFacturada Then
                            Exit Sub
                        End If
                        ' Only shows the warning here; the idRlEntCnt check below decides whether
                        ' the quantity is used.
                        Me.tieneConcepto(Me.GV.FocusedRowHandle, "Cantidad")

                        If Me.GV.ActiveEditor.Text = "" Then
                            Exit Sub
                        End If



                        ' Without a billable concept there is nothing to repeat, so the quantity
                        ' is forced back to 0.
                        If Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idRlEntCnt") Is DBNull.Value Then
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Cantidad", 0)
                            Exit Sub

                        Else
                            ' Ten or more copies need confirmation; answering No puts the quantity
                            ' back to 1.
                            If CInt(Me.GV.ActiveEditor.Text) >= 10 Then
                                If MessageBox.Show("Se va a vincular a la cita " & Me.GV.ActiveEditor.Text & " conceptos facturables iguales." & vbCrLf & vbCrLf & " ¿Desea continuar?", "Vincular conceptos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                                    Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Cantidad", 1)
                                    Exit Sub
                                End If
                            End If


                            Me.crearConceptoCita(CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita")), CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idRlEntCnt")), CInt(Me.GV.ActiveEditor.Text), CBool(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "Talon")), CBool(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "Datafono")))
                            ' The row's concept was deleted and replaced, so it takes the lowest new id (the
                            ' one the grid shows for the group), or DBNull when none were created; later
                            ' cheque and card edits then reach the new rows.
                            Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
                            ' This lookup uses named parameters through DATConSQLServer rather
                            ' than text built by concatenation.
                            Conexion.AgregarParametro("idAgeCita", CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita")))
                            Conexion.AgregarParametro("idRlEntCnt", CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idRlEntCnt")))
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto", Conexion.CargarDataTable("SELECT MIN(idAgeConcepto) FROM AgeConcepto WHERE idAgeCita=@idAgeCita AND idRlEntCnt=@idRlEntCnt", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0))

                        End If


                    ' A concept cannot be both cheque and card terminal. The stored Datafono value
                    ' is checked before Talon is set, and a conflicting tick is undone in the
                    ' grid.
                    Case "COLTALON"
                        If Me.comprobarCitaFacturada Then
                            Exit Sub
                        End If
                        If Me.tieneConcepto(Me.GV.FocusedRowHandle, "Talon") = False Then
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Talon", False)
                            Exit Sub
                        End If

                        If Me.comprobarTalonDatafono(CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto")), "Datafono") Then
                            MessageBox.Show("Este concepto ya está marcado como datafono", "Talón / datafono", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Talon", False)
                            Exit Sub
                        End If

                        ' When the row has no concept row, one is created and its id is kept in
                        ' the row before the flag is saved.
                        If Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto") Is DBNull.Value Then

                            idAgeConcepto = Me.añadirConceptoCita(CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita")))

                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto", idAgeConcepto)
                        Else
                            idAgeConcepto = CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto"))

                        End If
                        ' EditValue of the check editor holds the new state the user just chose.
                        Me.modificarCitaTalon(idAgeConcepto, CBool(Me.GV.ActiveEditor.EditValue))

                    ' Mirrors the cheque case: the stored Talon value blocks setting Datafono.
                    Case "COLDATAFONO"
                        If Me.comprobarCitaFacturada Then
                            Exit Sub
                        End If
                        If Me.tieneConcepto(Me.GV.FocusedRowHandle, "Datafono") = False Then
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Datafono", False)
                            Exit Sub
                        End If

                        If Me.comprobarTalonDatafono(CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto")), "Talon") Then
                            MessageBox.Show("Este concepto ya está marcado como talón", "Talón / datafono", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "Datafono", False)
                            Exit Sub
                        End If


                        If Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto") Is DBNull.Value Then

                            idAgeConcepto = Me.añadirConceptoCita(CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeCita")))

                            Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto", idAgeConcepto)
                        Else
                            idAgeConcepto = CInt(Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto"))


                        End If
                        Me.modificarCitaDatafono(idAgeConcepto, CBool(Me.GV.ActiveEditor.EditValue))

                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GV_KeyDown", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the named flag column (Talon or Datafono) of one concept row and converts it to
    ''' Boolean. If the read fails, it returns the default False.
    ''' </summary>
    Private Function comprobarTalonDatafono(ByVal pidAgeConcepto As Integer, ByVal pValorComprobar As String) As Boolean
        Try
            Me.cadenaSQL = "SELECT " & pValorComprobar & " FROM AgeConcepto WHERE IDAgeConcepto=" & pidAgeConcepto
            comprobarTalonDatafono = Me.NegFichas.EjecutarSelect(Me.cadenaSQL, NEGGeneral.General.tipoAcceso.Datos).Rows(0).Item(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarTalonDatafono", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#Region "comprobarConcepto"
    ''' <summary>
    ''' Warns and returns False when the focused row has no AgeConcepto. pFila is not used; the
    ''' focused row is always the one checked, and pColumna only fills the message.
    ''' </summary>
    Private Function tieneConcepto(ByVal pFila As Integer, ByVal pColumna As String) As Boolean
        Try
            If Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "idAgeConcepto") Is DBNull.Value Then
                MessageBox.Show("No se puede modificar: " & pColumna & ", porque la cita no tienen un concepto.", "Modificar " & pColumna, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "tieneConcepto", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#End Region

End Class
