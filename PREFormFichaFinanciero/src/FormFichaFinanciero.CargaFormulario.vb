' Loads the form's record and drives its lower relations panel. CargaFormulario stores the user's
' security table and id, resolves the form's configuration field id, reserves a new primary key
' when the form is in the Nuevo state, fills the fields, and builds the relations grid TDBGridBTN.
' Picking a relation, from a grid row or a button-bar item, sets the shared tablaRel, hides every
' tab page, reloads TDBGrid1 through RefrescarGrid and shows only the matching tab. RefrescarGrid
' applies the user's saved grid layout when one exists, by writing its stored bytes to a temporary
' XML file and loading that file, and otherwise applies the default orange style. The print menu
' exports TDBGrid1 to PDF, RTF or Excel and opens the file, and the agenda helpers send or delete
' messages for the current relation.
Imports NEGFichas
Imports NEGGeneral
Imports NEGGeneral.General
Imports NEGAgenda
Partial Public Class FormFichaFinanciero
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created once per form and reused by TDBGridBTN_FetchRowStyle for the row whose first column
    ''' matches tablaRel, instead of building a new font on every row fetch.
    ''' </summary>
    Private fuenteRelacionActiva As New Font("Tahoma", 9, FontStyle.Bold)
    ''' <summary>
    ''' Image used for relation rows whose fourth column reads "11"; the write image below is used
    ''' for every other value.
    ''' </summary>
    Private imagenCarpetaLectura As Bitmap = My.Resources.CarpetaLectura.ToBitmap()
    Private imagenCarpetaEscritura As Bitmap = My.Resources.CarpetaEscritura.ToBitmap()

    ''' <summary>
    ''' Order matters here. idTabla must be set before RellenarText loads the fields. The relations
    ''' grid must be loaded before Metodo_TDBGridBTN_Click reads its current row to set tablaRel,
    ''' which ComprobarSeguridad then uses. Any exception stops the remaining steps and is only
    ''' shown in a message box.
    ''' </summary>
    Public Sub CargaFormulario(ByVal dtSeguridadUsuario As DataTable, ByVal idUsuarioActual As Integer)
        Try

            dtSeguridadUsuarioFicha = dtSeguridadUsuario
            idUsuario = idUsuarioActual

            'Establecemos el Id del campo del navbar
            EstablecerIdcfgcampo()

            'Si el Estado es Nuevo obtenemos un Codigo nuevo para la primary Key
            If estadoPrincipal = tipestadoPrincipal.Nuevo Then
                ' A new record gets its key up front: the next id for the table named by
                ' DameNombres(Me.Name, 0) is computed and passed to insertarId before RellenarText
                ' loads the form with that id.
                idTabla = negFichas.CalcularIdMaximo(negGeneral.DameNombres(Me.Name, 0), 0)
                negFichas.insertarId(negGeneral.DameNombres(Me.Name.ToString(), 0), CInt(idTabla))
            End If

            'Llamamos al metodo que cargara los datos Si la ficha esta creada
            FormularioCargado = negFichasFinanciero.RellenarText(Me, CLng(idTabla), SplitContainer3)

            'Cargamos el Grid de la barra inferior Relaciones
            negFichas.CargarGridBTN(TDBGridBTN, "", "op" & negGeneral.DameNombres(Me.Name.ToString(), 0), dtSeguridadUsuarioFicha)

            'Establecemos el nombre de la tabla.
            tabla = negGeneral.DameNombres(Me.Name, 0)
            ' FetchRowStyles must be on for TDBGridBTN_FetchRowStyle to be raised; that handler
            ' highlights the active relation and sets the folder images.
            TDBGridBTN.Splits(0).FetchRowStyles = True
            ' Selecting the grid's current row here fills tablaRel, nomTablaRelExt and
            ' idCfgCampoRel before the security check below reads them.
            Metodo_TDBGridBTN_Click()

            'Comprueba la seguridad y establece los permisos
            negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel)

            'Recuperamos el Idcampo del Grid de detalle Necesario para la Agenda
            idCfgCampoRel = TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row)
            ' idCfgCampoRel was just read again from the current row, so the print menu is rebuilt
            ' for the relation that ended up selected.
            CargarInformes()

            CargarParametros()

        Catch ex As Exception
            ' Errors are shown but not rethrown, so the form stays open with whichever steps
            ' completed.
            MessageBox.Show(ex.Message, "Cargar Formulario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the CfgCampo row whose NombreInterno is "op" followed by DameNombres(Me.Name, 3).
    ''' Single quotes in the name are doubled so it stays inside the SQL literal. Only SqlException
    ''' is caught and sets -1; an empty result fails on Rows(0) and reaches CargaFormulario's
    ''' handler.
    ''' </summary>
    Private Sub EstablecerIdcfgcampo()
        Try
            idCfgCampo = negFichas.EjecutarSelect(" Select idCfgCampo FROM CfgCampo " & _
                                         " WHERE NombreInterno=" & "'op" & Replace(negGeneral.DameNombres(Me.Name, 3), "'", "''") & "' ", 1).Rows(0).Item(0)

        Catch ex As SqlClient.SqlException
            idCfgCampo = -1
            MessageBox.Show(ex.Message, "DevolverIdcfgcampo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Edit and delete are enabled only while TDBGrid1's first split has at least one row.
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
    ''' Reads the relations grid's current row. Column 0 is the relation table key, column 1 the
    ''' display name later used in the grid caption, and column 2 the configuration field id passed
    ''' to the report and agenda calls.
    ''' </summary>
    Private Sub Metodo_TDBGridBTN_Click()

        'Establecemos el la tablaRel con la que vamos a trabajar.
        tablaRel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
        NombreTablaRelSel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)

        idCfgCampoRel = TDBGridBTN.Columns(2).CellText(TDBGridBTN.Row)

        ' Selection is cleared first and the current row is added back at the end, so a single row
        ' shows as selected; an empty first column skips all the work, including that reselection.
        TDBGridBTN.SelectedRows.Clear()
        If NombreTablaRelSel <> "" Then ' Comprobamos que la fila en la que estamos No es nula
            tablaRel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
            nomTablaRelExt = TDBGridBTN.Columns(1).CellText(TDBGridBTN.Row)
            NombreTablaRelSel = TDBGridBTN.Columns(0).CellText(TDBGridBTN.Row)
            Try

                'Pasamos a estado Inicial
                estadoRelacion = tipestadoPrincipal.Nuevo
                JTab.Visible = False
                'Recalculamos el tamaño jtab
                RedimensionarTabPage()
                'Recorremos todos los tabpages y los hacemos invisibles

                For w As Integer = 0 To JTab.TabPages.Count - 1
                    ' Every page is hidden first so that at most the page for tablaRel ends up
                    ' visible.
                    JTab.TabPages(w).TabVisible = False
                Next
                'Refrescamos el grid
                RefrescarGrid()
                'Activamos el Vertical tab especifico
                If JTab.TabPages.Item(tablaRel).Tag <> "-1" Then
                    ' A page whose Tag is "-1" stays hidden and gets no permission check here;
                    ' TDBGridBTN_Click disables New, Edit and Delete for that case.
                    JTab.TabPages.Item(tablaRel).TabVisible = True
                    JTab.TabPages.Item(tablaRel).Selected = True

                    negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)
                    MostrarVistaPrevia()

                    ' Applies this relation's permissions to the toolbar buttons and the Word and
                    ' Excel export items once the tab and grid are set up.
                    negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel, TBtnNuevo, TBtnEditar, TBtnEliminar, WORDTStripMItem, EXCELTStripMItem)

                End If
                CargarInformes()
                DesabilitarNuevo(tablaRel)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Metodo_TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            TDBGridBTN.SelectedRows.Add(TDBGridBTN.Row)
            TDBGridBTN.RefreshRow()
        End If

    End Sub


    ''' <summary>
    ''' Clears the print drop-down before refilling it for idCfgCampoRel, so report items from a
    ''' previously selected relation don't accumulate.
    ''' </summary>
    Private Sub CargarInformes()
        Dim negInf As New NEGInforme.General
        CMTBtnImprimir.Items.Clear()
        negInf.CargarInformes(idCfgCampoRel, CMTBtnImprimir)
    End Sub

    ''' <summary>
    ''' Passes the user, main record id, idTablaRel and relation table to the agenda layer.
    ''' idTablaRel must be set beforehand; a non-numeric value makes CInt throw, and that error is
    ''' only shown.
    ''' </summary>
    Private Sub InsertarCitasAgenda()

        Dim negagendageneral As New NEGAgenda.General
        Try
            negagendageneral.EnviarMensajes(idCfgCampoRel, CInt(idUsuario), CInt(idTabla), CInt(idTablaRel), tablaRel, Me.Name)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarCitasAgenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Removes agenda messages keyed by idTablaRel and tablaRel; failures are shown and not
    ''' propagated, so the caller is not interrupted.
    ''' </summary>
    Private Sub EliminarCitaAgenda()
        Dim negagendageneral As New NEGAgenda.General
        Try
            negagendageneral.EliminarMensajes(CInt(idTablaRel), tablaRel)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EliminarCitaAgenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' Cargar Diseño Vista ----------------------------------------------------------------------------------
    Private Function TieneVista()

        ' Finds the current user's predefined layout for this form and relation; quotes in the
        ' names are doubled for the SQL literal. It returns True after loading a saved layout.
        ' With no matching row nothing is loaded and the function returns Nothing.
        Dim Sql As String = "Select  idConDiseño  FROM ConDiseño " & _
                            " WHERE idCfgUsuario=" & idUsuario & _
                            " AND NombreFormulario='" & Replace(Me.Name, "'", "''") & "' " & _
                            "       AND NombreCaso ='" & Replace(CStr(tablaRel), "'", "''") & "'  AND Predefinida=1"

        Dim ObjectId As Integer
        Dim dtDiseño As DataTable = negFichas.EjecutarSelect(Sql, 0)

        If dtDiseño.Rows.Count > 0 Then
            ObjectId = negFichas.EjecutarSelect(Sql, 0).Rows(0).Item(0)

            If ObjectId.ToString = "" Then ' Si no tiene diseño establecemos el de por defecto 
                negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                Return False
            Else
                LeerFicheroBBDD(ObjectId)
                CargarDiseñoGrid(ObjectId)
                Return True
            End If
        End If

    End Function

    Private Sub LeerFicheroBBDD(ByVal idConDiseño As Integer)
        Try

            Dim Binario() As Byte

            ' Reads the stored layout bytes for the given design id; Rows(0) throws if the id has
            ' no row, and the outer catch reports it.
            Binario = negFichas.EjecutarSelect(" SELECT Diseño " & _
                            " FROM ConDiseño " & _
                            " WHERE idConDiseño=" & idConDiseño & "", 0).Rows(0).Item("Diseño")

            Dim bytLong As Long, strFileName As String
            Dim objStream As System.IO.FileStream

            ' UBound gives the last index, so the length to write is bytLong + 1; a 500-byte
            ' layout has UBound 499 and writes 500 bytes.
            bytLong = UBound(Binario)

            ' The name embeds the design id, so id 12 gives TMPDiseño_12.xml, and it must match
            ' the path CargarDiseñoGrid loads; FileMode.Create overwrites any earlier copy.
            strFileName = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & idConDiseño & ".xml"

            objStream = New System.IO.FileStream(strFileName, _
                        System.IO.FileMode.Create, IO.FileAccess.Write)

            Try
                objStream.Write(Binario, 0, CInt(bytLong) + 1)
            Finally
                ' Closed in Finally so the file handle is released even when Write fails.
                objStream.Close()
            End Try
            objStream = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Expects LeerFicheroBBDD to have written the temporary XML for the same id first. After the
    ''' layout loads, each column's FilterText is assigned back to itself in both branches, and the
    ''' grid is refreshed once per column.
    ''' </summary>
    Private Sub CargarDiseñoGrid(ByVal pidCondiseño As Integer)
        Try
            Dim CadenaFiltro As String
            TDBGrid1.LoadLayout(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pidCondiseño & ".xml")
            For cont As Integer = 0 To TDBGrid1.Columns.Count - 1
                If TDBGrid1.Columns(cont).FilterText <> "" Then
                    CadenaFiltro = TDBGrid1.Columns(cont).FilterText
                    TDBGrid1.Columns(cont).FilterText = CadenaFiltro
                Else
                    CadenaFiltro = TDBGrid1.Columns(cont).FilterText
                    TDBGrid1.Columns(cont).FilterText = CadenaFiltro
                End If
                TDBGrid1.Refresh()
            Next cont

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads TDBGrid1 for tablaRel under the main record idTabla and the current user, then looks
    ''' up a saved view. A positive IdConDiseño writes and loads that layout and captions the grid
    ''' with the view name. Zero or less applies the orange style and captions with nomTablaRelExt,
    ''' for example "X  : Filas Totales 40 Filas Filtradas : 12", where 40 counts the loaded rows
    ''' and 12 is TDBGrid1.RowCount after filtering.
    ''' </summary>
    Public Sub RefrescarGrid()
        Try
            dt = negGeneral.CargarGrid(TDBGrid1, Me.Name.ToString(), tipoConsulta.TabPage, tipoAcceso.PrimerAcceso, CInt(idTabla), CStr(tablaRel), CInt(idUsuario), 1)

            IdConDiseño = negGeneral.TieneVista(CInt(idUsuario), CStr(tablaRel), Me.Name)

            If IdConDiseño > 0 Then

                LeerFicheroBBDD(IdConDiseño)
                CargarDiseñoGrid(IdConDiseño)

                TDBGrid1.Splits(0).Caption = DimeNombreVistaActual() & " : " & _
                                             "Filas Totales " & dt.Rows.Count.ToString & _
                                             " Filas Filtradas : " & TDBGrid1.RowCount.ToString

            Else
                negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                TDBGrid1.Splits(0).Caption = nomTablaRelExt & "  : Filas Totales " & dt.Rows.Count.ToString _
                                             & " Filas Filtradas : " & TDBGrid1.RowCount.ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the IdConDiseño field set by RefrescarGrid. It returns the design name, the error text
    ''' after an exception, or Nothing when no row matches.
    ''' </summary>
    Private Function DimeNombreVistaActual() As String
        Try
            Dim dt As New DataTable
            dt = negFichas.EjecutarSelect("SELECT NombreDiseño FROM CONDISEÑO WHERE IDCONDISEÑO=" & IdConDiseño & "", 0)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item(0).ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dime Nombre Vista Actual", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return "Error al Recuperar la Vista"
        End Try
    End Function

    ''' <summary>
    ''' Dispatches on the clicked item's name in upper case. Export file names are the grid caption
    ''' followed by the current date and time, with every "/" and ":" removed, including those in
    ''' the caption, so the name is valid on Windows. Each file is opened with its associated
    ''' application; only a PDF open failure has its own message, and Word or Excel failures reach
    ''' the outer catch.
    ''' </summary>
    Private Sub CMTbtnImprimirCuadricula_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTbtnImprimirCuadricula.ItemClicked
        Dim rutaExcel As String
        Dim rutaWord As String
        Dim rutaPDF As String


        Try
            Select Case e.ClickedItem.Name.ToString.ToUpper
                Case "VISTAPREVIATSTRIPMITEM"
                    negGeneral.CargarVistaPrevia(TDBGrid1, False)
                Case "PDFTSTRIPMITEM"
                    rutaPDF = My.Application.Info.DirectoryPath & "\RECURSOS\" & "PDF\" & Replace(Replace(TDBGrid1.Splits(0).Caption & Now & ".pdf", "/", ""), ":", "")
                    TDBGrid1.ExportToPDF(rutaPDF)
                    Try

                        Process.Start(rutaPDF)
                    Catch ex As Exception
                        MessageBox.Show("No se encuentra Adobe Reader", "Exportar PDF", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "WORDTSTRIPMITEM"
                    rutaWord = My.Application.Info.DirectoryPath & "\RECURSOS\" & "DOC\" & Replace(Replace(TDBGrid1.Splits(0).Caption & Now & ".rtf", "/", ""), ":", "")
                    TDBGrid1.ExportToRTF(rutaWord)
                    Process.Start(rutaWord)
                Case "EXCELTSTRIPMITEM"
                    rutaExcel = My.Application.Info.DirectoryPath & "\RECURSOS\" & "XLS\" & Replace(Replace(TDBGrid1.Splits(0).Caption & Now & ".xls", "/", ""), ":", "")
                    TDBGrid1.ExportToExcel(rutaExcel)
                    Process.Start(rutaExcel)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTbtnImprimirCuadricula_ItemClicked: " & e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try


    End Sub

    ''' <summary>
    ''' Same flow as Metodo_TDBGridBTN_Click, driven by the button bar: the item's Tag is the
    ''' relation key and its Text the selected name. Unlike the grid path, it always shows the tab
    ''' with no Tag "-1" check, skips resizing, report reload and DesabilitarNuevo, and colors the
    ''' record selector.
    ''' </summary>
    Overridable Sub bntBarFicha_SelectingItem(ByVal sender As Object, ByVal e As Janus.Windows.ButtonBar.ItemCancelEventArgs) Handles bntBarFicha.SelectingItem

        'Establecemos el la tablaRel con la que vamos a trabajar.
        tablaRel = (e.Item.Tag).ToString()
        NombreTablaRelSel = e.Item.Text.ToString()
        Try

            'Pasamos a estado Inicial
            estadoRelacion = tipestadoPrincipal.Nuevo
            JTab.Visible = False
            'Recorremos todos los tabpages y los hacemos invisibles
            For w As Integer = 0 To JTab.TabPages.Count - 1
                JTab.TabPages(w).TabVisible = False
            Next
            'Refrescamos el grid
            RefrescarGrid()
            'Activamos el Vertical tab especifico
            JTab.TabPages.Item(tablaRel).TabVisible = True
            JTab.TabPages.Item(tablaRel).Selected = True

            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)
            MostrarVistaPrevia()
            TDBGrid1.Splits(0).RecordSelectorStyle.BackColor = Color.Moccasin
            negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, tablaRel, TBtnNuevo, TBtnEditar, TBtnEliminar, WORDTStripMItem, EXCELTStripMItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "bntBarFicha_SelectingItem", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub TDBGridBTN_FetchCellTips(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellTipsEventArgs) Handles TDBGridBTN.FetchCellTips
        Try
            ' Hovering a cell moves the grid's current row to it, so a later click acts on the
            ' hovered row; NombreTablaRelSel stays empty until Metodo_TDBGridBTN_Click sets it
            ' again.
            TDBGridBTN.Bookmark = e.Row.ToString()
            TDBGridBTN.Refresh()
            NombreTablaRelSel = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGrid1_FetchCellTips", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub TDBGridBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGridBTN.Click
        Metodo_TDBGridBTN_Click()
        ' After the shared selection logic, a relation whose tab page has Tag "-1" gets New, Edit
        ' and Delete disabled, because that branch skipped ComprobarSeguridad.
        If CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(0).Text.ToString <> "" AndAlso _
           Convert.ToString(CType(JTab.TabPages.Item(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(0).Text.ToString), Janus.Windows.UI.Tab.UITabPage).Tag) = "-1" Then
            TBtnEditar.Enabled = False
            TBtnEliminar.Enabled = False
            TBtnNuevo.Enabled = False
        End If

    End Sub

    Private Sub TDBGridBTN_FetchRowStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles TDBGridBTN.FetchRowStyle
        Try
            ' The row matching tablaRel, compared case-insensitively, gets the orange-to-white
            ' gradient and the bold font. Column 3 equal to "11" picks the read-folder image, and
            ' any other value picks the write image.
            If Me.TDBGridBTN.Columns(0).CellText(e.Row).ToUpper() = tablaRel.ToUpper Then
                e.CellStyle.BackColor = Color.Orange
                e.CellStyle.BackColor2 = Color.White
                e.CellStyle.GradientMode = C1.Win.C1TrueDBGrid.GradientModeEnum.BackwardDiagonal
                e.CellStyle.ForeColor = Color.Black
                e.CellStyle.Font = fuenteRelacionActiva
            End If
            If Me.TDBGridBTN.Columns(3).CellText(e.Row).ToString() = "11" Then
                e.CellStyle.ForegroundImage = imagenCarpetaLectura
            Else
                e.CellStyle.ForegroundImage = imagenCarpetaEscritura
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridBTN_FetchRowStyle", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
