' Runs the record form's main workflow. CargaFormulario stores the user's security table and id,
' reserves a main-table id when the form is in Nuevo state, fills the header fields and the list
' of related tables, and then opens the list's current table through Metodo_TDBGridBTN_Click.
' Selecting a related table sets tablaRel, nomTablaRelExt and idCfgCampoRel, hides every tab page,
' and reloads TDBGrid1 through RefrescarGrid. It then shows only the matching page, unless that
' page's Tag is "-1". Saved grid views come from ConDiseño: LeerFicheroBBDD writes the stored
' layout bytes to a temporary XML file, and CargarDiseñoGrid loads that file into the grid.
' NuevaRelacion and editarRelacion switch estadoRelacion and lock the grid and side panels through
' deshabilitarControles, while eliminarRelacion deletes rows together with their agenda messages.
Imports NEGGeneral.General
Imports NEGFichas.General
Imports NEGInforme
Imports CLPTextBox
Imports NEGAgenda
Imports Janus.Windows.UI.CommandBars
Imports ComponentFactory.Krypton.Toolkit
Imports C1.Win.C1TrueDBGrid
Partial Class FormFicha
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameterless delegate types for accept and close button handlers.
    ''' </summary>
    Public Delegate Sub Event_TBtnAceptar_ClickEventHandler()
    Public Delegate Sub Event_TBtnCerrar_ClickEventHandler()

    ''' <summary>
    ''' Restores SplitContainer3's splitter from the Tag of the tab page named by tablaRel. A
    ''' non-empty Tag is converted implicitly to the distance, and an empty Tag gives 445 pixels.
    ''' Any failure, such as a missing page or a Tag that is not a number, is swallowed and leaves
    ''' the splitter where it was.
    ''' </summary>
    Private Sub RedimensionarTabPage()
        Try
            'Recuperamos el Splitterdistance de la tabla guardado en el tab 
            Dim nsi As Boolean
            nsi = (JTab.TabPages(tablaRel).Tag <> "")
            If nsi = True Then
                Me.SplitContainer3.SplitterDistance = JTab.TabPages(tablaRel).Tag
            Else
                ' Si está vacío lo ponemos al max
                nsi = (JTab.TabPages(tablaRel).Tag.ToString.ToLower <> tablaRel.ToLower)
                If nsi = True Then
                    Me.SplitContainer3.SplitterDistance = 445
                Else
                    Me.SplitContainer3.SplitterDistance = 445
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With tablaPrincipal False, deletes the related row idTablaRel from tablaRel, removes its
    ''' agenda messages and reloads the grid. With True, deletes the main record idTabla from the
    ''' table named after the form. Both paths then put the tab back into the same read-only display
    ''' used after a selection.
    ''' </summary>
    Private Sub eliminarRelacion(ByVal tablaPrincipal As Boolean)
        Try
            If tablaPrincipal = False Then
                negGeneral.EliminarRelacion(tablaRel, idTablaRel, -1)
                'eliminar relacion agenda
                EliminarCitaAgenda()
                RefrescarGrid()
            Else
                negGeneral.EliminarRelacion(negGeneral.DameNombres(Me.Name, Global.NEGGeneral.General.tipNombre.caso), idTabla, -1)
            End If
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)
        Catch ex As Exception
            ' Every exception from either path is reported as a missing selection, whatever its
            ' real cause.
            MessageBox.Show("Tiene que seleccionar una relación para poder borrarla", "Eliminar relación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the related row in the database before the user fills it in. It computes the next id
    ''' for tablaRel, inserts that id linked to idTabla, reloads the grid and moves to the last row.
    ''' The grid and side panels stay disabled until the edit ends.
    ''' </summary>
    Public Sub NuevaRelacion()
        Try
            estadoRelacion = tipestadoRelacion.Nuevo
            deshabilitarControles(False)
            'Calculamos el nuevoid de la tabla
            idTablaRel = negFichas.CalcularIdMaximo(tablaRel, Global.NEGGeneral.General.tipoAcceso.modificar)
            ' The insert must come before RefrescarGrid, otherwise the reloaded grid would not
            ' contain the row that Bookmark moves to.
            negFichas.insertarId(tablaRel, negGeneral.DameNombres(Me.Name.ToString, 0), idTabla, idTablaRel)
            RefrescarGrid()
            ' Bookmark is zero-based, so with 5 rows this selects index 4. This relies on the new
            ' row being last in the grid's order.
            TDBGrid1.Bookmark = TDBGrid1.RowCount - 1

            'tabsPages habilitar campos
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, False, True)
            'ponemos los valores del Id en las textbox, vinculos (Padre,hijo)
            Dim obj As Object
            ' Link text boxes on the page are told apart by their Tag. Tag 0 gets the new related
            ' id and Tag 1 gets the main id, so a new row 12 under main record 3 shows 12 and 3.
            ' Other controls are left untouched.
            For Each obj In JTab.TabPages(tablaRel).Controls
                If TypeOf (obj) Is CLPTextBox.TextBoxEx Then
                    Select Case CType(obj, CLPTextBox.TextBoxEx).Tag
                        Case 0
                            CType(obj, CLPTextBox.TextBoxEx).Text = idTablaRel
                        Case 1
                            CType(obj, CLPTextBox.TextBoxEx).Text = idTabla
                    End Select
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "NuevaRelacion", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid. Otherwise it loads the current row into the tab through
    ''' EditarRelacion and switches the tab to edit mode. It sets the accept, cancel and new buttons
    ''' for state 3 and locks the grid so the selection cannot change during the edit.
    ''' </summary>
    Public Sub editarRelacion()
        Try
            If TDBGrid1.RowCount > 0 Then
                estadoRelacion = tipestadoRelacion.Editar
                ' Column 0 holds the related row's id, read from the row the grid shows (filtered or sorted).
                idTablaRel = TDBGrid1.Columns(0).CellValue(TDBGrid1.Row)
                negFichas.EditarRelacion(JTab, dt, TDBGrid1, tablaRel)
                negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, False, False)
                negFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, 3)
                deshabilitarControles(False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "editarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the view the user has for pidConsulta on this form, or the default orange styles
    ''' when there is none. Unlike RefrescarGrid, it does not reload dt, and in the default case it
    ''' leaves the caption as it was.
    ''' </summary>
    Public Sub RefrescarDiseñoGrid(ByVal pidConsulta As Integer)
        Try
            ' Si tiene seleccionada una vista
            IdConDiseño = negGeneral.TieneVista(idUsuario, Me.Name, pidConsulta)
            If IdConDiseño > 0 Then
                ' Cargar el diseño guardado
                LeerFicheroBBDD(IdConDiseño)
                CargarDiseñoGrid(IdConDiseño)
                ' The total comes from dt and the filtered count from the grid, e.g. "View A :
                ' Filas Totales 40 Filas Filtradas : 12".
                TDBGrid1.Splits(0).Caption = DimeNombreVistaActual() & " : Filas Totales " & dt.Rows.Count.ToString & " Filas Filtradas : " & TDBGrid1.RowCount.ToString
            Else
                'Establecemos los estilos iniciales de la Grid
                negGeneral.CargarEstilosGridNaranja(Me.TDBGrid1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads dt with the rows of tablaRel linked to idTabla and binds them to TDBGrid1. It then
    ''' applies the user's view for tablaRel on this form if one exists, and the default styles if
    ''' not. It must run after tablaRel changes or rows are inserted or deleted, because later
    ''' TabVisible calls receive this dt.
    ''' </summary>
    Public Sub RefrescarGrid()
        Try
            dt = negGeneral.CargarGrid(TDBGrid1, Me.Name.ToString, Global.NEGGeneral.General.tipoConsulta.ficha, Global.NEGGeneral.General.tipoAcceso.modificar, idTabla, tablaRel, idUsuario, True)
            IdConDiseño = negGeneral.TieneVista(idUsuario, tablaRel, Me.Name)
            If IdConDiseño > 0 Then
                'Si existe vista cargamos estilos y vista
                LeerFicheroBBDD(IdConDiseño)
                CargarDiseñoGrid(IdConDiseño)

                TDBGrid1.Splits(0).Caption = DimeNombreVistaActual() & " : Filas Totales " & dt.Rows.Count.ToString & " Filas Filtradas : " & TDBGrid1.RowCount.ToString
            Else
                'Si no existe vista reestablecemos los estilos por defecto
                negGeneral.CargarEstilosGridNaranja(Me.TDBGrid1)
                ' Without a view, the caption uses the display name set by
                ' Metodo_TDBGridBTN_Click.
                TDBGrid1.Splits(0).Caption = nomTablaRelExt & "  : Filas Totales " & dt.Rows.Count.ToString & " Filas Filtradas : " & TDBGrid1.RowCount.ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the display name of the view in IdConDiseño. If no row matches, the function ends
    ''' without a Return, yields Nothing, and adds nothing to the caption. On an exception it
    ''' returns a fixed error text instead.
    ''' </summary>
    Private Function DimeNombreVistaActual() As String
        Try
            ' This local dt hides the form's dt field, so the grid's data is not replaced.
            Dim dt = New DataTable
            dt = negFichas.EjecutarSelect("SELECT NombreDiseño FROM CONDISEÑO WHERE IDCONDISEÑO=" & IdConDiseño & "", Global.NEGGeneral.General.tipoAcceso.modificar)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item(0).ToString
            End If
            'Si no tiene vista seleccionada
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dime Nombre Vista Actual", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return "Error al Recuperar la Vista"
        End Try
    End Function

    ''' <summary>
    ''' Looks for the user's predefined view (Predefinida=1) for this form and tablaRel. When one is
    ''' found, it writes and loads that layout and returns True. Single quotes are doubled for the
    ''' SQL literal, so a'b becomes a''b. With no matching row it falls through and returns Nothing.
    ''' </summary>
    Private Function TieneVista()
        Dim strSqlSelect As String, IdConDiseñoAct As Integer
        strSqlSelect = "Select  idConDiseño  FROM ConDiseño  WHERE idCfgUsuario=" & idUsuario & " AND NombreFormulario='" & Replace(Me.Name, "'", "''") & "' " & "       AND NombreCaso ='" & Replace(tablaRel, "'", "''") & "'  AND Predefinida=1"
        If negFichas.EjecutarSelect(strSqlSelect, Global.NEGGeneral.General.tipoAcceso.modificar).Rows.Count > 0 Then
            IdConDiseñoAct = CInt(negFichas.EjecutarSelect(strSqlSelect, Global.NEGGeneral.General.tipoAcceso.modificar).Rows(0).Item(0))

            If IdConDiseñoAct.ToString = "" Then
                negGeneral.CargarEstilosGridNaranja(Me.TDBGrid1)
                Return False
            Else
                ' Cargar el diseño guardado
                LeerFicheroBBDD(IdConDiseñoAct)
                CargarDiseñoGrid(IdConDiseñoAct)
                Return True
            End If

        End If
    End Function

    ''' <summary>
    ''' Caches a view layout as RECURSOS\TMP\TMPDiseño_&lt;id&gt;.xml under the application folder,
    ''' using the Diseño binary column of ConDiseño. The file is written only when it does not exist
    ''' yet, so a layout changed in the database later is not seen while the old file remains.
    ''' </summary>
    Private Sub LeerFicheroBBDD(ByVal pidConDiseño As Integer)
        Try
            ' Escribimos
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pidConDiseño & ".xml") = False Then
                Dim VarBinaria() As Byte
                VarBinaria = negFichas.EjecutarSelect(" SELECT Diseño  FROM ConDiseño  WHERE idConDiseño=" & pidConDiseño & "", Global.NEGGeneral.General.tipoAcceso.modificar).Rows(0)("Diseño")
                Dim l As Long, Arch As System.IO.FileStream, FicheroDiseño As String
                ' UBound gives the last index, not the length. A 300-byte layout has UBound 299,
                ' and 300 bytes are written.
                l = UBound(VarBinaria)
                FicheroDiseño = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pidConDiseño & ".xml"
                ' The existence check above means OpenOrCreate always creates a new file here.
                Arch = New System.IO.FileStream(FicheroDiseño, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                Arch.Write(VarBinaria, 0, l + 1)
                Arch.Close()
                Arch = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the cached XML layout into TDBGrid1, so LeerFicheroBBDD must have written the file
    ''' first. Every caller in this class calls the two in that order. A missing file ends in the
    ''' error message.
    ''' </summary>
    Private Sub CargarDiseñoGrid(ByVal pidCondiseño As Integer)
        Dim strfiltro As String
        Dim i As Integer
        Try
            TDBGrid1.LoadLayout(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pidCondiseño & ".xml")

            ''### Recorremos las columnas y ponemos el mismo filtro que la grid principal
            For i = 0 To Me.TDBGrid1.Columns.Count - 1
                If TDBGrid1.Columns(i).FilterText = "" Then
                    strfiltro = TDBGrid1.Columns(i).FilterText
                    TDBGrid1.Columns(i).FilterText = strfiltro
                Else
                    strfiltro = TDBGrid1.Columns(i).FilterText
                    TDBGrid1.Columns(i).FilterText = strfiltro
                End If
                Me.TDBGrid1.Refresh()
                ''#### Fin Recorremos las columnas y ponemos el mismo filtro que la grid principal
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' False locks the row grid, the related-table list and the first panels of both split
    ''' containers while a related row is created or edited. True unlocks them.
    ''' </summary>
    Public Sub deshabilitarControles(ByVal estado As Boolean)
        Me.TDBGrid1.Enabled = estado
        Me.TDBGridBTN.Enabled = estado
        Me.SplitContainer2.Panel1.Enabled = estado
        Me.SplitContainer1.Panel1.Enabled = estado

    End Sub

    ''' <summary>
    ''' Shows the current grid row read-only in the tab and records its id in idTablaRel. An empty
    ''' grid leaves idTablaRel unchanged, and any error is ignored without a message.
    ''' </summary>
    Public Sub MostrarVistaPrevia()

        Try
            If TDBGrid1.RowCount > 0 Then
                ' The grid's own table: RowColChange also runs this while RefrescarGrid binds the grid, before dt is set.
                idTablaRel = TDBGrid1.Columns(0).CellValue(TDBGrid1.Row)
                negFichas.TabVisible(JTab, CType(TDBGrid1.DataSource, DataTable), TDBGrid1, tablaRel, True, False)
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Called after the form is created. The order matters: Metodo_TDBGridBTN_Click reads
    ''' dtSeguridadUsuarioFicha and idUsuario, and CargarGridBTN must fill the related-table list
    ''' before its current row is read.
    ''' </summary>
    Public Sub CargaFormulario(ByVal dtSeguridadUsuario As DataTable, ByVal idUsuarioActual As Integer)
        Try

            dtSeguridadUsuarioFicha = dtSeguridadUsuario
            idUsuario = idUsuarioActual
            EstablecerIdcfgcampo()
            ' For a new record, the main id is reserved and inserted before RellenarText, so the
            ' header fields load from a row that exists.
            If estadoPrincipal = tipestadoPrincipal.Nuevo Then
                'Obtenemos el IDmaximo de la tabla principal
                idTabla = negFichas.CalcularIdMaximo(negGeneral.DameNombres(Me.Name, Global.NEGGeneral.General.tipNombre.caso), Global.NEGGeneral.General.tipoAcceso.modificar)
                negFichas.insertarId(negGeneral.DameNombres(Me.Name.ToString, 0), idTabla)
            End If
            negFichas.RellenarText(Me, idTabla)
            ' The list's source is "op" plus the form's table name, filtered by the user's
            ' security rows.
            negFichas.CargarGridBTN(TDBGridBTN, "", "op" & negGeneral.DameNombres(Me.Name.ToString, 0), dtSeguridadUsuarioFicha)

            tabla = negGeneral.DameNombres(Me.Name, 0)
            ' The grid raises its per-row style event as each row is painted.
            TDBGridBTN.Splits(0).FetchRowStyles = True
            Metodo_TDBGridBTN_Click()
            negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel)

            'guardar id campo del tdbgridbtn
            idCfgCampoRel = TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row)
            CargarInformes()

            ' Mostrar vista previa al cargar la ficha
            CmTBtnImprimir.RenderMode = ToolStripRenderMode.ManagerRenderMode
            CMTbtnImprimirCuadricula.RenderMode = ToolStripRenderMode.ManagerRenderMode
            ' Once the first related table has loaded, shows its current row in the tab.
            MostrarVistaPrevia()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Formulario", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the CfgCampo id whose NombreInterno is "op" plus part 3 of the form's name; the aviso
    ''' dialogs receive this id. Only a SqlException sets -1 here. An empty result fails on Rows(0),
    ''' and that error reaches CargaFormulario's handler instead.
    ''' </summary>
    Private Sub EstablecerIdcfgcampo()
        Try

            idCfgCampo = negFichas.EjecutarSelect(" Select idCfgCampo FROM CfgCampo  WHERE NombreInterno='op" & Replace(negGeneral.DameNombres(Me.Name, 3), "'", "''") & "' ", 1).Rows(0).Item(0)
        Catch ex As SqlClient.SqlException
            idCfgCampo = -1
            MessageBox.Show(ex.Message, "DevolverIdcfgcampo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Editing and deleting need a row, so both buttons are enabled only when the grid's first
    ''' split has at least one row.
    ''' </summary>
    Private Sub ManejarBotonesBarra()
        If TDBGrid1.Splits(0).Rows.Count >= 1 Then
            TBtnEditar.Enabled = True
            TBtnEliminar.Enabled = True
        Else
            TBtnEditar.Enabled = False
            TBtnEliminar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the form to the table in the list's current row. Column 0 holds the internal name,
    ''' column 1 the display name and column 2 the CfgCampo id. A blank name still overwrites
    ''' tablaRel, NombreTablaRelSel and idCfgCampoRel and clears the list selection, but skips the
    ''' reload.
    ''' </summary>
    Private Sub Metodo_TDBGridBTN_Click()

        ' Al seleccionar en el la primera columna TABLA.
        tablaRel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row) 'introduce nombre interno tabla
        NombreTablaRelSel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
        idCfgCampoRel = TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row)
        TDBGridBTN.SelectedRows.Clear()

        If NombreTablaRelSel <> "" Then
            tablaRel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
            nomTablaRelExt = TDBGridBTN.Columns(1).CellText(TDBGridBTN.Row)
            NombreTablaRelSel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
            Try
                estadoRelacion = tipestadoPrincipal.Nuevo
                JTab.Visible = False
                RedimensionarTabPage()

                ' All pages are hidden first, so only the chosen table's page can be shown
                ' afterwards.
                For i = 0 To JTab.TabPages.Count - 1
                    JTab.TabPages(i).TabVisible = False
                Next

                RefrescarGrid()

                ' Preguntar si el nombre de la tablarel esta relacionado con la tabla principal y manejar obj managercontol de las tab
                If JTab.TabPages(tablaRel).Tag <> "-1" Then
                    JTab.TabPages(tablaRel).TabVisible = True
                    JTab.TabPages(tablaRel).Selected = True
                    negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)

                    MostrarVistaPrevia()
                    negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel, TBtnNuevo, TBtnEditar, TBtnEliminar, WORDTStripMItem, EXCELTStripMItem)
                End If

                ' Rebuilds the print menu for the new idCfgCampoRel, even when the page stays
                ' hidden.
                CargarInformes()

                ''Validación de que si es una tabla de Anexo de Nivel 0 solamente se puede meter un registro
                DesabilitarNuevo(NombreTablaRelSel)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Metodo_TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
            ' Selects the list's current row again even if the work above failed, so the chosen
            ' table stays highlighted.
            TDBGridBTN.SelectedRows.Add(TDBGridBTN.Row)
            TDBGridBTN.RefreshRow() 'refresca la rejilla
        End If
    End Sub

    ''' <summary>
    ''' Same switch as the parameterless version, but the caller supplies the internal and display
    ''' names. idCfgCampoRel is still read from the list's current row, so it belongs to whichever
    ''' row the list shows, which may differ from pTablaMostrarInt.
    ''' </summary>
    Protected Sub Metodo_TDBGridBTN_Click(ByVal pTablaMostrarInt As String, ByVal pTablaMostrarExt As String)

        ' Al seleccionar en el la primera columna TABLA.
        tablaRel = pTablaMostrarInt 'introduce nombre interno tabla
        NombreTablaRelSel = pTablaMostrarInt
        idCfgCampoRel = TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row)
        TDBGridBTN.SelectedRows.Clear()

        If NombreTablaRelSel <> "" Then
            tablaRel = pTablaMostrarInt
            nomTablaRelExt = pTablaMostrarExt
            NombreTablaRelSel = pTablaMostrarInt
            Try
                estadoRelacion = tipestadoPrincipal.Nuevo
                JTab.Visible = False
                RedimensionarTabPage()

                For i = 0 To JTab.TabPages.Count - 1
                    JTab.TabPages(i).TabVisible = False
                Next

                RefrescarGrid()

                ' Preguntar si el nombre de la tablarel esta relacionado con la tabla principal y manejar obj managercontol de las tab
                If JTab.TabPages(tablaRel).Tag <> "-1" Then
                    JTab.TabPages(tablaRel).TabVisible = True
                    JTab.TabPages(tablaRel).Selected = True
                    negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)
                    MostrarVistaPrevia()
                    negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel, TBtnNuevo, TBtnEditar, TBtnEliminar, WORDTStripMItem, EXCELTStripMItem)
                End If

                CargarInformes()

                ''Validación de que si es una tabla de Anexo de Nivel 0 solamente se puede meter un registro
                DesabilitarNuevo(NombreTablaRelSel)


            Catch ex As Exception
                MessageBox.Show(ex.Message, "Metodo_TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
            TDBGridBTN.SelectedRows.Add(TDBGridBTN.Row)
            TDBGridBTN.RefreshRow() 'refresca la rejilla
        End If
    End Sub


    ''' <summary>
    ''' Clears the print menu and refills it with the reports for idCfgCampoRel, so idCfgCampoRel
    ''' must be set before this runs.
    ''' </summary>
    Private Sub CargarInformes()
        '#### Cargamos los informes en el Boton Imprimir
        Dim nIForme As New NEGInforme.General
        Me.CmTBtnImprimir.Items.Clear()
        nIForme.CargarInformes(idCfgCampoRel, Me.CmTBtnImprimir)
        ''#### Fin
    End Sub



    ''' <summary>
    ''' Sends agenda messages for the current related row, identified by idCfgCampoRel, the user,
    ''' both ids, tablaRel and the form name. Errors are shown and not rethrown, so the caller
    ''' carries on.
    ''' </summary>
    Private Sub InsertarCitasAgenda()
        Dim agenda As New NEGAgenda.General
        Try
            'insertarCitas 
            agenda.EnviarMensajes(idCfgCampoRel, idUsuario, idTabla, idTablaRel, tablaRel, Me.Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarCitasAgenda", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the agenda messages tied to idTablaRel in tablaRel. eliminarRelacion calls it right
    ''' after the delete, while idTablaRel still holds the deleted id.
    ''' </summary>
    Private Sub EliminarCitaAgenda()
        Dim agenda As New NEGAgenda.General
        Try
            agenda.EliminarMensajes(idTablaRel, tablaRel)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EliminarCitaAgenda", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Saving stops when validarDatosCabecera returns False. The base version always returns True,
    ''' so only an override can block a save.
    ''' </summary>
    Private Sub TBtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnGuardar.Click
        If validarDatosCabecera() = False Then
            Exit Sub
        End If
        MetodoBotonAceptar()
    End Sub

    ''' <summary>
    ''' After a save the form counts as editing, so a later CargaFormulario does not reserve another
    ''' id. The fields in SplitContainer2 are saved to the main table for idTabla.
    ''' </summary>
    Private Sub MetodoBotonAceptar()
        estadoPrincipal = tipestadoPrincipal.Editar
        negFichas.GrabarDatos(idTabla, "text", negGeneral.DameNombres(Me.Name, 0), "campopadre", SplitContainer2, Me.Name.ToString)
    End Sub

    ''' <summary>
    ''' Tables whose internal name contains ANEXO, in any case, get at most one row. TBtnNuevo is
    ''' turned off once the grid has a row and on when it is empty, and btnNuevaRela is turned off
    ''' for them. For any other table only btnNuevaRela is re-enabled, and TBtnNuevo keeps whatever
    ''' state ComprobarSeguridad gave it.
    ''' </summary>
    Private Sub DesabilitarNuevo(ByVal pNombreTablaRelSel As String)
        Try
            If pNombreTablaRelSel.ToUpper.Contains("ANEXO") Then
                If TDBGrid1.RowCount >= 1 Then
                    TBtnNuevo.Enabled = False
                ElseIf TDBGrid1.RowCount = 0 Then
                    TBtnNuevo.Enabled = True
                End If
                btnNuevaRela.Enabled = False
            Else
                btnNuevaRela.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DesabilitarNuevo", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    ''Abrimos el aviso elegido en el menú del boton Aviso.
    Private Sub CmTBtnAvisos_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTBtnAvisos.ItemClicked
        ' Items are matched by their upper-cased name, and other items do nothing. Both dialogs
        ' are modal and receive idTabla and idCfgCampo, which EstablecerIdcfgcampo sets during
        ' loading.
        Select Case e.ClickedItem.Name.ToUpper
            Case "NUEVOTSTRIPMITEM"
                Dim FrmAviso As New PREFormAviso.frmAviso(idTabla, idCfgCampo)
                FrmAviso.ShowDialog(Me)
            Case "GESTIONTSTRIPMITEM"
                Dim FrmGestAviso As New PREFormAviso.frmGestionAviso(idTabla, idCfgCampo)
                FrmGestAviso.ShowDialog(Me)
        End Select
    End Sub

    Private Sub TBtnAvisos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAvisos.Click
        ' Opens the avisos menu at the mouse pointer rather than under the button.
        CmTBtnAvisos.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Overridable validation hooks that return True here, so any real check lives in a derived
    ''' form.
    ''' </summary>
    Public Overridable Function validarDatosTab() As Boolean
        Return True
    End Function

    Public Overridable Function validarDatosCabecera() As Boolean
        Return True
    End Function


End Class
