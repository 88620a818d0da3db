Imports NEGFichas
Imports NEGGeneralAdvGrid

Partial Public Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    Dim idHCEpiAnotaInternas, idHCEpiPruebas As Integer
    Dim idHCPresupuesto As Integer
    Dim idHCEpiDocumentos As Integer
    Dim Nuevo As Boolean = False
    Dim NGSql As New NEGGeneralAdvGrid.SQL
    Dim NGFicha As New NEGFichas.General
    Dim SALIR As Boolean
    Dim EvolucionCreada As Boolean = False
    Dim TratamientoCreado As Boolean = False
    Dim DiagnosticoCreado As Boolean = False
    Dim AnotacionesInternasCreado As Boolean = False
    Dim PruebasCreada As Boolean = False
    Dim DocumentosCreado As Boolean = False

    ''' <summary>
    ''' Stores the ids the rest of the form uses in its SQL and fills the header labels. A
    ''' pidHCEpisodio of 0 means no episode exists yet, and the Load handler will create one.
    ''' </summary>
    Public Sub New(ByVal pidHCEpisodio As Integer, ByVal pidHC As Integer, ByVal pidTipEspMed As Integer, _
            ByVal pidPersonal As Integer, ByVal pPersonal As String, _
            ByVal pPaciente As String, ByVal pEdad As Integer, ByVal pEntidad As String)

        InitializeComponent()
        Me.idHC = pidHC
        Me.idTipEspMed = pidTipEspMed
        Me.idHCEpisodio = pidHCEpisodio
        Me.idPersonal = pidPersonal
        lblPaciente.Text = pPaciente
        lblEdad.Text = pEdad
        lblEntidad.Text = pEntidad
        lblPersonal.Text = pPersonal



        ' Nuevo marks an episode created by this form. It makes Load insert the row and makes
        ' TBtnCerrar delete it again, so cancelling a new episode leaves no HCEpisodio row behind.
        If idHCEpisodio = 0 Then
            Nuevo = True
        End If
        ' The first grid load shows evolutions. TablaActual must hold a table name because
        ' CargarHistorico puts it straight into its SELECT.
        TablaActual = "HCEpiEvolucion"


    End Sub

    Private Sub frmEpiClinico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The episode row has to exist before CargarEpisodioClinico reads it and before any child
        ' row is linked to idHCEpisodio, so creation comes first.
        If Nuevo = True Then
            CrearEpisodio()
        End If
        CargarEpisodioClinico()
        CargarHistorico()
        ' Only the row count of CargarHistoriaDigital is used here. It picks the button caption,
        ' so an empty table tells the user there is no earlier digital history.
        Dim dtHistoriaDigital As New DataTable
        dtHistoriaDigital = CargarHistoriaDigital()
        If dtHistoriaDigital.Rows.Count > 0 Then
            btnHistoriaDigital.Text = "Ver Hist. Digital Ant."
        Else
            btnHistoriaDigital.Text = "No existe Hist. Digital Ant."
        End If
    End Sub

    Private Sub CrearEpisodio()
        ' The new id comes from CalcularIdMaximo. insertarId is then given HC and idHC so that the
        ' new HCEpisodio row is tied to this clinical history.
        idHCEpisodio = NGFicha.CalcularIdMaximo("HCEpisodio", NEGGeneral.General.tipoAcceso.SQLServer)
        NGFicha.insertarId("HCEpisodio", "HC", idHC, idHCEpisodio)
    End Sub

    Private Sub CargarEpisodioClinico()
        Dim dtEpisodio As New DataTable
        dtEpisodio = NGSql.EjecutarSelect("SELECT * FROM HCEpisodio WHERE idHCEpisodio=" & idHCEpisodio, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
        ' If no row matches idHCEpisodio, the controls keep their designer values.
        If dtEpisodio.Rows.Count > 0 Then
            ' A NULL column turns into "" through ToString, so a missing start or end date shows
            ' as today instead of failing in CDate.
            If dtEpisodio.Rows(0).Item("FecInicio").ToString <> "" Then
                dtEpiFecIni.Value = CDate(dtEpisodio.Rows(0).Item("FecInicio").ToString)
            Else
                dtEpiFecIni.Value = Date.Today
            End If
            If dtEpisodio.Rows(0).Item("FecFin").ToString <> "" Then
                dtEpiFecFin.Value = CDate(dtEpisodio.Rows(0).Item("FecFin").ToString)
            Else
                dtEpiFecFin.Value = Date.Today
            End If

            ' Cronico is compared as text, and only "1" counts as chronic. This matches the
            ' "1"/"0" strings that TBtnAceptar writes.
            chkEpiCronico.Checked = False
            If dtEpisodio.Rows(0).Item("Cronico").ToString = "1" Then
                chkEpiCronico.Checked = True
            End If

            txtEpiEpisodio.Text = dtEpisodio.Rows(0).Item("EpisodioClinico").ToString
        End If

    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        ' Only an episode created in this session is deleted. For an existing episode, closing
        ' simply discards unsaved edits.
        If Nuevo = True Then
            NGSql.EjecutarSQL("DELETE FROM HCEpisodio WHERE idHCEpisodio=" & idHCEpisodio, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' The open tab's data is saved first through GuardarCambios. Then the episode header is
    ''' updated, matarProcesos runs, and the form closes. FecFin is read on load but is not written
    ''' here.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Dim crónico As String = "0"
        Dim resumen As String = "0"
        If chkEpiCronico.Checked = True Then
            crónico = "1"
        End If
        If chkEpiReumen.Checked = True Then
            resumen = "1"
        End If
        'GUARDAMOS LOS DATOS DEL EPISODIO
        GuardarCambios(TablaActual)
        ' Free text has each single quote doubled so it stays inside the SQL literal. For example,
        ' O'Neil is sent as O''Neil. Dates and ids are joined in as their default string form.
        Me.STRSql = "UPDATE HCEpisodio SET " & _
                " [FecInicio] = '" & dtEpiFecIni.Value & _
                "',  [Cronico]='" & crónico & _
                "',  [EpisodioClinico]='" & Replace(txtEpiEpisodio.Text, "'", "''") & _
                "',  [idPersonal]='" & idPersonal & _
                "',  [idTipEspMed]='" & idTipEspMed & _
                "',  [Resumen]='" & resumen & _
                "' " & _
                "WHERE idHCEpisodio =" & idHCEpisodio

        NGSql.EjecutarSQL(STRSql, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
        matarProcesos()
        Me.Close()
    End Sub

    Private Sub JTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles JTab.SelectedTabChanged
        'SALVADO AUTOMÁTICO. GUARDAR LA INFORMACION. SOLO GUARDA SI ESTA NUEVO. SI YA EXISTE NO DEBE GUARDAR, YA QUE EL USUARIO LO GUARDARA CON TOOLBAR
        If IsNothing(e.PreviousPage) = False Then
            ' Each tab key is also a table name, so leaving a tab saves the table that tab edits.
            ' After that the grid is rebuilt for the new tab.
            GuardarCambios(e.PreviousPage.Key)
        End If
        TablaActual = e.Page.Key
        CargarHistorico()

    End Sub

    ''' <summary>
    ''' Saves one tab's inputs, chosen by table name. A tab is saved only when its key text box
    ''' (exploration or medicine) is not empty. On the first save in this form session a child row
    ''' is inserted under idHCEpisodio and its flag is set. From then on the flag stays True, so
    ''' each later save updates that same row id. Errors are shown in a message box and are not
    ''' rethrown, so the caller carries on.
    ''' </summary>
    Private Sub GuardarCambios(ByVal Tabla As String)
        Try
            Select Case Tabla
                Case "HCEpiEvolucion"
                    If txtEvoExploracion.Text <> "" Then
                        'insert
                        If EvolucionCreada = False Then
                            ' CalcularIdMaximo and insertarId are used together here in the same
                            ' way as in CrearEpisodio, but with HCEpisodio as the parent.
                            idHCEpiEvolucion = NGFicha.CalcularIdMaximo("HCEpiEvolucion", NEGGeneral.General.tipoAcceso.SQLServer)
                            NGFicha.insertarId("HCEpiEvolucion", "HCEpisodio", idHCEpisodio, idHCEpiEvolucion)
                            EvolucionCreada = True
                        End If
                        STRSql = "UPDATE HCEpiEvolucion " & _
                        " SET " & _
                        " Evolucion ='" & Replace(txtEvoEvolucion.Text, "'", "''") & "', " & _
                        " Exploracion ='" & Replace(txtEvoExploracion.Text, "'", "''") & "', " & _
                        " Fecha ='" & dtEvoFecha.Value & "', " & _
                        " idPersonal ='" & idPersonal & "', " & _
                        " idTipEspMed ='" & idTipEspMed & "'" & _
                        " WHERE idHCEpiEvolucion= " & idHCEpiEvolucion
                        NGSql.EjecutarSQL(STRSql, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
                        ' Reloads the grid so the saved row shows at once. CargarHistorico reads
                        ' TablaActual, so on a tab change it still shows the old tab.
                        CargarHistorico()
                    End If

                Case "HCEpiTratamiento"
                    If txtTraMedicamento.Text <> "" Then
                        'insert
                        If TratamientoCreado = False Then
                            idHCEpiTratamiento = NGFicha.CalcularIdMaximo("HCEpiTratamiento", NEGGeneral.General.tipoAcceso.SQLServer)
                            NGFicha.insertarId("HCEpiTratamiento", "HCEpisodio", idHCEpisodio, idHCEpiTratamiento)
                            TratamientoCreado = True
                        End If

                        'update
                        STRSql = "UPDATE HCEpiTratamiento SET " & _
                    " idMedFavorito ='" & -1 & "', " & _
                    " Medicamento ='" & Replace(txtTraMedicamento.Text, "'", "''") & "', " & _
                          " FecDispensacion ='" & dtTraFecDispensacion.Value & "', " & _
                          " NumEnvases ='" & Replace(txtTraNumEnvases.Text, "'", "''") & "', " & _
                          " Duracion ='" & Replace(txtTraDuracion.Text, "'", "''") & "', " & _
                          " Posologia ='" & Replace(txtTraPosologia.Text, "'", "''") & "', " & _
                          " Unidades ='" & Replace(txtTraUnidades.Text, "'", "''") & "', " & _
                          " Pauta ='" & Replace(txtTraPauta.Text, "'", "''") & "', " & _
                          " InfoFarmaceutico ='" & Replace(txtTraInfoFarmaceutico.Text, "'", "''") & "', " & _
                          " InfoPaciente ='" & Replace(txtTraInfoPaciente.Text, "'", "''") & "', " & _
                          " Observaciones ='" & Replace(txtTraObservaciones.Text, "'", "''") & "', " & _
                          " NumOrden ='" & Replace(txtTraOrdenDispensacion.Text, "'", "''") & "'" & _
                            " WHERE idHCEpiTratamiento= " & idHCEpiTratamiento
                        NGSql.EjecutarSQL(STRSql, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
                        CargarHistorico()
                        ' Unlike the evolution branch, treatment inputs are cleared after each
                        ' save.
                        LimpiarTxt(Tabla)
                    End If
                Case "HCEpiDiagnostico"
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarCambios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the history grid to every row of TablaActual for this episode. Columns are cleared
    ''' first because each table has its own column set. Columns are hidden by position, so this
    ''' depends on the column order that SELECT * returns. For treatments, columns 0, 1, 2, 4 and 5
    ''' are hidden and column 3 stays visible.
    ''' </summary>
    Private Sub CargarHistorico()
        Dim dtHistorico As New DataTable
        GVHistorico.Columns.Clear()
        GCHistorico.DataSource = NGSql.EjecutarSelect("SELECT * FROM " & TablaActual & " WHERE idHCEpisodio=" & idHCEpisodio, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
        Select Case TablaActual
            Case "HCEpiEvolucion"
                GVHistorico.Columns(0).Visible = False
                GVHistorico.Columns(1).Visible = False

            Case "HCEpiTratamiento"
                GVHistorico.Columns(0).Visible = False
                GVHistorico.Columns(1).Visible = False
                GVHistorico.Columns(2).Visible = False
                GVHistorico.Columns(4).Visible = False
                GVHistorico.Columns(5).Visible = False
        End Select
        ' Fits column widths after hiding, so only the visible columns set the layout.
        GVHistorico.BestFitColumns()
    End Sub

    Private Sub GVHistorico_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GVHistorico.DoubleClick
        Dim FrmEvolucion As frmEvolucion
        ' An empty history has no focused row, so there is nothing to open.
        If GVHistorico.FocusedRowHandle < 0 Then Exit Sub
        ' An evolution row opens modally with its id, date, evolution and exploration values. A
        ' treatment row goes to CargarDatosTratamiento instead.
        Select Case TablaActual
            Case "HCEpiEvolucion"
                FrmEvolucion = New frmEvolucion(GVHistorico.GetFocusedRowCellValue("idHCEpiEvolucion"), _
                  GVHistorico.GetFocusedRowCellValue("Fecha").ToString, _
                   GVHistorico.GetFocusedRowCellValue("Evolucion").ToString, _
                    GVHistorico.GetFocusedRowCellValue("Exploracion").ToString)
                FrmEvolucion.ShowDialog(Me)

            Case "HCEpiTratamiento"
                CargarDatosTratamiento()
        End Select
        ' Reloads after the dialog closes so that any change made in it shows in the grid.
        CargarHistorico()
    End Sub

    ''' <summary>
    ''' Deletes the focused history row after confirmation. This is allowed only when its date
    ''' matches the date in the matching picker on this form.
    ''' </summary>
    Private Sub btnEliminarEvolucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEvolucion.Click
        Try

            If GVHistorico.FocusedRowHandle < 0 Then Exit Sub
            Select Case TablaActual
                Case "HCEpiEvolucion"
                    If MsgBox("¿Está seguro que desea eliminar la evolución seleccionada?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Eliminar Evolución") = MsgBoxResult.Yes Then
                        ' Only the first 10 characters of each date string are compared. Two
                        ' values whose text differs only after that point, such as in the time,
                        ' count as the same day and may be deleted.
                        If Microsoft.VisualBasic.Left(GVHistorico.GetFocusedRowCellValue("Fecha").ToString, 10) <> Microsoft.VisualBasic.Left(dtEvoFecha.Value.ToString, 10) Then
                            MsgBox("Lo siento, es imposible borrar la evolución de dias atrasados. Por favor consulte con el Administrador del Sistema.", MsgBoxStyle.Information, "Eliminar Evolución")
                            Exit Sub
                        Else
                            NGSql.EjecutarSQL("DELETE FROM HCEPIEVOLUCION WHERE IDHCEPIEVOLUCION=" & GVHistorico.GetFocusedRowCellValue("idHCEpiEvolucion"), NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
                            CargarHistorico()
                        End If
                    End If

                Case "HCEpiTratamiento"
                    If MsgBox("¿Está seguro que desea eliminar el tratamiento seleccionado?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Eliminar Tratamiento") = MsgBoxResult.Yes Then
                        ' Same rule for treatments, using FecDispensacion against the dispensing
                        ' date picker.
                        If Microsoft.VisualBasic.Left(GVHistorico.GetFocusedRowCellValue("FecDispensacion").ToString, 10) <> Microsoft.VisualBasic.Left(dtTraFecDispensacion.Value.ToString, 10) Then
                            MsgBox("Lo siento, es imposible borrar el tratamiento de dias atrasados. Por favor consulte con el Administrador del Sistema.", MsgBoxStyle.Information, "Eliminar Evolución")
                            Exit Sub
                        Else
                            NGSql.EjecutarSQL("DELETE FROM HCEPITRATAMIENTO WHERE IDHCEPITRATAMIENTO=" & GVHistorico.GetFocusedRowCellValue("idHCEpiTratamiento"), NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
                            CargarHistorico()
                        End If

                    End If

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnEliminarEvolucion_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses which evolution the print form gets. The evolution being typed (idHCEpiEvolucion
    ''' plus exploration text) comes first. Next, on the HCEpisodio tab, the focused grid row is
    ''' used. Otherwise 0 and an empty text are passed.
    ''' </summary>
    Private Sub btnImprimirInforme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirInforme.Click

        Dim FImprimir As frmImprimirHisCli
        If txtEvoExploracion.Text <> "" Then
            FImprimir = New frmImprimirHisCli(idPersonal, lblPersonal.Text, idHC, idHCEpisodio, txtEpiEpisodio.Text, idHCEpiEvolucion, txtEvoExploracion.Text, idTipEspMed, "")
        Else
            If TablaActual = "HCEpisodio" Then
                FImprimir = New frmImprimirHisCli(idPersonal, lblPersonal.Text, idHC, idHCEpisodio, txtEpiEpisodio.Text, GVHistorico.GetFocusedRowCellValue("idHCEpiEvolucion"), GVHistorico.GetFocusedRowCellValue("Evolucion").ToString, idTipEspMed, "")
            Else
                FImprimir = New frmImprimirHisCli(idPersonal, lblPersonal.Text, idHC, idHCEpisodio, txtEpiEpisodio.Text, 0, "", idTipEspMed, "")
            End If
        End If


        FImprimir.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the current tab and clears its inputs so another entry can be typed without leaving
    ''' the tab. The extra CargarHistorico makes the grid follow TablaActual even when
    ''' GuardarCambios skipped saving because the key field was empty.
    ''' </summary>
    Private Sub btnGuardarySeguir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarySeguir.Click
        GuardarCambios(TablaActual)
        CargarHistorico()
        LimpiarTxt(TablaActual)
        ' Printing runs after the save, so ImprimirRecetaRPT runs once the data has been written.
        If chkImprimirAlGuardar.Checked = True Then
            ImprimirRecetaRPT()
        End If
    End Sub

End Class
