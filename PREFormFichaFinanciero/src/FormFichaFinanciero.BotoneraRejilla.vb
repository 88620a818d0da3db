' Connects the toolbar, the tab-page buttons and the grid context menus of this form to the
' editing of a related table, whose rows are listed in TDBGrid1 and edited in a tab page of JTab.
' Header buttons validate the header and then call MetodoBotonAceptar. Tab buttons validate the
' tab, save through negFichas.GrabarDatos, refresh the grid and reset buttons and control
' enablement. NuevaRelacion, editarRelacion, MostrarVistaPrevia and cancel share idTablaRel and
' estadoRelacion: a new row is inserted as soon as it is started and deleted again on cancel.
' colOcultar is set when the grid fetches a cell tip, and the later context-menu actions apply to
' that column.
Imports C1.Win.C1TrueDBGrid

Partial Public Class FormFichaFinanciero
    Inherits System.Windows.Forms.Form


#Region "Propiedades formulario"

    ''' <summary>
    ''' Setting this moves the header splitter to a fixed distance for each TipoEspacio, and larger
    ''' spaces give larger distances: Doble gives 80, Estandar 40, and Ocultar collapses the first
    ''' panel to 0. A value outside these cases is stored but leaves the splitter where it was.
    ''' </summary>
    Public Property CbAjustarSplitCabecera() As TipoEspacio
        Get
            Return _CbAjustarSplitCabecera
        End Get
        Set(ByVal value As TipoEspacio)
            _CbAjustarSplitCabecera = value
            Select Case _CbAjustarSplitCabecera
                Case TipoEspacio.Cuadrúple
                    SplitContainer2.SplitterDistance = 160
                Case TipoEspacio.Triple
                    SplitContainer2.SplitterDistance = 120
                Case TipoEspacio.Doble
                    SplitContainer2.SplitterDistance = 80
                Case TipoEspacio.Estandar
                    SplitContainer2.SplitterDistance = 40
                Case TipoEspacio.Reducido
                    SplitContainer2.SplitterDistance = 20
                Case TipoEspacio.Ocultar
                    SplitContainer2.SplitterDistance = 0
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The mapping runs the opposite way from CbAjustarSplitCabecera. The distance is the size of
    ''' the first panel, so larger spaces give smaller distances and leave more room to the second
    ''' panel: Cuadrúple gives 110, Estandar 445. Ocultar uses 1 rather than 0.
    ''' </summary>
    Public Property CbAjustarSplitTabPage() As TipoEspacio
        Get
            Return _CbAjustarSplitTab
        End Get
        Set(ByVal value As TipoEspacio)
            _CbAjustarSplitTab = value
            Select Case _CbAjustarSplitTab
                Case TipoEspacio.Cuadrúple
                    SplitContainer3.SplitterDistance = 110
                Case TipoEspacio.Triple
                    SplitContainer3.SplitterDistance = 150
                Case TipoEspacio.Doble
                    SplitContainer3.SplitterDistance = 220
                Case TipoEspacio.Estandar
                    SplitContainer3.SplitterDistance = 445
                Case TipoEspacio.Reducido
                    SplitContainer3.SplitterDistance = 490
                Case TipoEspacio.Ocultar
                    SplitContainer3.SplitterDistance = 1
            End Select
        End Set
    End Property


#End Region

#Region "Botonera"
    ''' <summary>
    ''' Función que controla el botón Aceptar 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' Aceptar and Guardar differ only in the flag passed to MetodoBotonAceptar, True here and
        ' False for Guardar. Both first stop if the header does not validate.
        If validarDatosCabecera() = False Then Exit Sub
        MetodoBotonAceptar(True)

    End Sub

    ''' <summary>
    ''' Función que controla el botón guardar. Sirve para guardar un registro y seguir editandolo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnGuardar.Click
        If validarDatosCabecera() = False Then Exit Sub
        MetodoBotonAceptar(False)
    End Sub

    ''' <summary>
    ''' Runs the same steps as TBtnGuardar_Click, so code can trigger a save without a click event.
    ''' </summary>
    Public Sub MetodoBotonGuardar()
        If validarDatosCabecera() = False Then Exit Sub
        MetodoBotonAceptar(False)
    End Sub

    ''' <summary>
    ''' Función que controla el botón cerrar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click

        'la tabla principal está en edicion 
        If estadoPrincipal = tipestadoPrincipal.Nuevo Then
            ' While the main record is still new, closing deletes its row (idTabla in the main
            ' table) before the close event is raised.
            Me.eliminarRelacion(True)
        End If

        ' Exceptions thrown by handlers of Event_TBtnCerrar_Click are caught here and shown, so
        ' they do not leave the click handler.
        Try
            RaiseEvent Event_TBtnCerrar_Click()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Event_TBtnCerrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try



    End Sub

    ''' <summary>
    ''' Funcion que controla el boton Nuevo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        ' NuevaRelacion inserts the row first, and only then are the tab buttons set to the
        ' before-accept state.
        NuevaRelacion()
        negFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.antesDeAceptar)
    End Sub

    ''' <summary>
    ''' Funcion que controla el boton de Editar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        editarRelacion()
    End Sub

    ''' <summary>
    ''' Funcion que controla el boton Eliminar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        ' The row is deleted only on Yes, but DesabilitarNuevo runs either way so the new button
        ' is re-evaluated.
        If MessageBox.Show("Se va a eliminar la relación permanentemente, ¿desea continuar?", "Eliminar relación", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            eliminarRelacion(False)
        End If
        DesabilitarNuevo(Me.tablaRel)
    End Sub

    ''' <summary>
    ''' Both print buttons only open their context menu at the pointer's screen position; the menu
    ''' items do the printing.
    ''' </summary>
    Private Sub TBtnImprimirCuadricula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnImprimirCuadricula.Click
        'Seteamos el contextMenuStrip
        CMTbtnImprimirCuadricula.Show(Cursor.Position)
    End Sub

    Private Sub TBtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnImprimir.Click
        'Seteamos el contextMenuStrip
        CMTBtnImprimir.Show(Cursor.Position)
    End Sub
#End Region

#Region "Pesataña"
    Private Sub btnNuevaRela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaRela.Click
        ' Unlike btnAceptar, this saves and then immediately opens another new relation, so the
        ' form stays in editing mode for entering several rows in a row.
        If validarDatosTab() = False Then Exit Sub
        MetodobtnNuevaRela_Click()
        DesabilitarNuevo(Me.tablaRel)
    End Sub

    ''' <summary>
    ''' The two booleans passed to TabVisible differ by caller: (False, True) here and in
    ''' NuevaRelacion, (False, False) when editing, (True, False) after accept, preview and delete,
    ''' and (True, True) after cancel.
    ''' </summary>
    Protected Sub MetodobtnNuevaRela_Click()
        Try
            ' The control prefix is built as "txt" plus the related table name, so a tablaRel of
            ' "Cuentas" gives "txtCuentas".
            negFichas.GrabarDatos(idTablaRel, "txt" + tablaRel, dt, tablaRel, "campopadre", JTab, Me.Name.ToString)

            'refresco el gtido con el nuevo registro 
            RefrescarGrid()

            'La vista de la pestaña se pone a no editable
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, False, True)
            ' genero un nuevo registro 
            NuevaRelacion()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodobtnNuevaRela_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validarDatosTab() = False Then Exit Sub
        MetodobtnAceptar_Click()
        DesabilitarNuevo(Me.tablaRel)
    End Sub

    Protected Sub MetodobtnAceptar_Click()

        Try

            ' Save, refresh, make the tab read-only, switch the buttons to after-save, and only
            ' then re-enable the toolbar, grid and panels. An exception at any step skips the
            ' steps after it.
            negFichas.GrabarDatos(idTablaRel, "txt" + tablaRel, dt, tablaRel, "campopadre", JTab, Me.Name.ToString)
            RefrescarGrid()
            'La vista de la pestaña se pone a no editable
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)
            negFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.despuesDeGuardar)
            deshabilitarControles(True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodobtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub btnCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        MetodobtnCancelar_Click()
        DesabilitarNuevo(Me.tablaRel)

    End Sub

    ''' <summary>
    ''' Cancel only has to delete when the relation was new, because NuevaRelacion already wrote
    ''' that row to the table. An edited row is left as stored, since nothing was saved through
    ''' GrabarDatos.
    ''' </summary>
    Protected Sub MetodobtnCancelar_Click()
        Try
            ' pone la vista de la pestaña a no editable
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, True)
            negFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.despuesDeGuardar)
            deshabilitarControles(True)
            ' elimina el nuevo registro 
            If estadoRelacion = tipestadoRelacion.Nuevo Then
                negGeneral.EliminarRelacion(tablaRel, idTablaRel, -1L)
                RefrescarGrid()
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "MetodobtnCancelar_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "Grid"

    Private Sub CmTDBGrid1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTDBGrid1.ItemClicked
        Try
            ' Menu item names are upper-cased so the cases below match regardless of how the items
            ' were named.
            Dim columnName As String = e.ClickedItem.Name.ToUpper
            Select Case columnName
                Case "OCULTARTSTRIPMITEM"

                    TDBGrid1.Splits(0).DisplayColumns.Item(Me.colOcultar).Visible = False
                Case "FIJARTSTRIPMITEM"

                    Dim destinationIndex As Integer
                    ' destinationIndex is never assigned, so it is 0. If colOcultar sits at index
                    ' 3, it is inserted at 0 and its old entry moves to 4. The +1 on sourceIndex
                    ' accounts for that shift before RemoveAt.
                    Dim sourceIndex As Integer = TDBGrid1.Splits(0).DisplayColumns.IndexOf(TDBGrid1.Splits(0).DisplayColumns(Me.colOcultar)) + 1
                    Dim columnInstance As C1.Win.C1TrueDBGrid.C1DisplayColumn = TDBGrid1.Splits(0).DisplayColumns.Item(Me.colOcultar)
                    TDBGrid1.Splits(0).DisplayColumns.Insert(destinationIndex, columnInstance)
                    TDBGrid1.Splits(0).DisplayColumns.RemoveAt(sourceIndex)

                    TDBGrid1.Splits(0).DisplayColumns(colOcultar).Frozen = True

                Case "PIETSTRIPMITEM"

                    ' The item's caption serves as the toggle state: "Ver Pie" turns footers on
                    ' and relabels the item, and any other text turns them off. The grid styles
                    ' are reapplied after the change.
                    If e.ClickedItem.Text = "Ver Pie" Then
                        TDBGrid1.ColumnFooters = True
                        e.ClickedItem.Text = "Ocultar Pie"
                    Else
                        TDBGrid1.ColumnFooters = False
                        e.ClickedItem.Text = "Ver Pie"
                    End If
                    negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                Case "VISTAGRIDTSTRIPMITEM"

                    ' Form view gets its own heading and record-selector gradients. Normal view
                    ' relies only on CargarEstilosGridNaranja afterwards.
                    If e.ClickedItem.Text = "Vista Formulario" Then

                        TDBGrid1.DataView = DataViewEnum.Form
                        e.ClickedItem.Text = "Vista General"
                        TDBGrid1.Splits(0).HeadingStyle.BackColor = Color.Lavender
                        TDBGrid1.Splits(0).HeadingStyle.BackColor2 = Color.White
                        TDBGrid1.Splits(0).HeadingStyle.GradientMode = GradientModeEnum.ForwardDiagonal
                        TDBGrid1.Splits(0).RecordSelectorStyle.BackColor = Color.White
                        TDBGrid1.Splits(0).RecordSelectorStyle.BackColor2 = Color.LightSteelBlue
                        TDBGrid1.Splits(0).RecordSelectorStyle.GradientMode = GradientModeEnum.ForwardDiagonal

                    Else
                        TDBGrid1.DataView = DataViewEnum.Normal
                        e.ClickedItem.Text = "Vista Formulario"

                    End If
                    negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                Case "AGRUPARTSTRIPMITEM"


                    ' The first seven characters of the caption act as state: "Ocultar" means a
                    ' grouping is shown, and anything else adds colOcultar to the grouping. A
                    ' caption shorter than seven characters throws and is reported by the outer
                    ' Catch.
                    If e.ClickedItem.Text.Substring(0, 7) = "Ocultar" Then

                        If TDBGrid1.GroupedColumns.Count > 1 Then
                            ' Removes the most recently added grouped column, then returns the
                            ' grid to normal view and offers grouping by colOcultar again.
                            TDBGrid1.GroupedColumns.RemoveAt(TDBGrid1.GroupedColumns.Count - 1)
                        ElseIf TDBGrid1.GroupedColumns.Count = 1 Then
                            TDBGrid1.GroupedColumns.RemoveAt(0)
                        End If
                        TDBGrid1.DataView = DataViewEnum.Normal
                        e.ClickedItem.Text = "Agrupar " & colOcultar

                    Else
                        TDBGrid1.DataView = DataViewEnum.GroupBy
                        TDBGrid1.GroupedColumns.Add(TDBGrid1.Columns(Me.colOcultar))
                        ' With more than one grouped column the caption stops naming a column,
                        ' since the next click removes the last one added.
                        If TDBGrid1.GroupedColumns.Count > 1 Then
                            e.ClickedItem.Text = "Ocultar último agupado"
                        Else
                            e.ClickedItem.Text = "Ocultar " & colOcultar
                        End If

                    End If

                    negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                Case "AGRUPARIDTSTRIPMITEM"

                    ' Grouping by the column named "id" plus tabla happens only when nothing is
                    ' grouped yet. The column is made visible before it is added.
                    If TDBGrid1.GroupedColumns.Count = 0 Then
                        TDBGrid1.DataView = DataViewEnum.GroupBy
                        TDBGrid1.Splits(0).DisplayColumns("id" & (tabla)).Visible = True
                        TDBGrid1.GroupedColumns.Add(TDBGrid1.Columns("id" & tabla))
                    End If
                    negGeneral.CargarEstilosGridNaranja(TDBGrid1)
                Case "CONFIGURARTSTRIPMITEM"
                    Try
                        Dim objHerramientaDiseñosGrid As PREHerramientaControldiseñosGrid.frmHerramientaDiseños
                        ' The design tool opens modally with the grid, form name, tablaRel and
                        ' idUsuario. Its errors are reported under their own caption rather than
                        ' the outer one.
                        objHerramientaDiseñosGrid = New PREHerramientaControldiseñosGrid.frmHerramientaDiseños(TDBGrid1, Me.Name.ToString, tablaRel, idUsuario)
                        objHerramientaDiseñosGrid.ShowDialog(Me)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "ConfigurarTStripMItem", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                Case "VEROCULTARCOLUMNASTSTRIPMITEM"
                    ' Column chooser over the same grid, shown modally.
                    Dim objColumnas As New PREHerramientaColumnas.frmColumnas(TDBGrid1)
                    objColumnas.ShowDialog(Me)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CmTDBGrid1_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub FuncionAgregadoTStripMItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles FuncionAgregadoTStripMItem.DropDownItemClicked
        Try

            ' Unlike CmTDBGrid1_ItemClicked, item names here are compared as they are, case
            ' included. Each item sets both the aggregate and the footer label of colOcultar. The
            ' results are visible only when footers have been switched on.
            Dim DropDownItemClickedName As String = e.ClickedItem.Name.ToString
            Select Case DropDownItemClickedName

                Case "SumaTStripMItem"
                    TDBGrid1.Columns(colOcultar).Aggregate = AggregateEnum.Sum
                    TDBGrid1.Columns(colOcultar).FooterText = "Suma"
                Case "MaximoTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Máximo"
                    TDBGrid1.Columns(colOcultar).Aggregate = AggregateEnum.Max
                Case "MediaTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Media"
                    TDBGrid1.Columns(colOcultar).Aggregate = AggregateEnum.Average
                Case "TotalTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Total"
                    TDBGrid1.Columns(colOcultar).Aggregate = AggregateEnum.Count
                Case "MinimoTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Mínimo"
                    TDBGrid1.Columns(colOcultar).Aggregate = AggregateEnum.Min
            End Select

            ' Refresh redraws the grid so the footer shows the newly chosen aggregate.
            TDBGrid1.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "FuncionAgregadoTStripMItem_DropDownItemClicked:" & e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub
    ''' <summary>
    ''' Runs when the grid requests a tip for a cell. It relabels the context-menu items with that
    ''' cell's column name and stores the name in colOcultar, which the menu actions then use.
    ''' </summary>
    Private Sub TDBGrid1_FetchCellTips(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellTipsEventArgs) Handles TDBGrid1.FetchCellTips
        Try


            If CmTDBGrid1.Items("AgruparTStripMItem").Text.Substring(0, 7).ToUpper = "AGRUPAR" Then
                ' Keeps the "Agrupar" word and replaces the column: "Agrupar Importe" over column
                ' Fecha becomes "Agrupar Fecha".
                CmTDBGrid1.Items("AgruparTStripMItem").Text = CmTDBGrid1.Items("AgruparTStripMItem").Text.Substring(0, 7) & " " & e.Column.Name.ToString
            ElseIf CmTDBGrid1.Items("AgruparTStripMItem").Text.Substring(0, 7).ToUpper = "Ocultar" Then
                CmTDBGrid1.Items("AgruparTStripMItem").Text = "Ocultar " & Microsoft.VisualBasic.Right(CmTDBGrid1.Items("AgruparTStripMItem").Text, CmTDBGrid1.Items("AgruparTStripMItem").Text.Length - 7)
            End If
            CmTDBGrid1.Items("OcultarTStripMItem").Text = "Ocultar " & e.Column.Name.ToString
            CmTDBGrid1.Items("FijarTStripMItem").Text = "Fijar " & e.Column.Name.ToString
            CmTDBGrid1.Items("FuncionAgregadoTStripMItem").Text = "Función agregado " & e.Column.Name.ToString
            ' Shared with CmTDBGrid1_ItemClicked and
            ' FuncionAgregadoTStripMItem_DropDownItemClicked, which act on whatever column was
            ' last reported here.
            colOcultar = e.Column.Name.ToString

        Catch ex As Exception

        End Try

    End Sub
    Public Overridable Sub TDBGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.DoubleClick

        ' Double-click edits only when the toolbar edit button is enabled and ComprobarSeguridad
        ' allows it for tablaRel with the user's security table.
        If TBtnEditar.Enabled = True AndAlso negFichas.ComprobarSeguridad(dtSeguridadUsuarioFicha, Me.tablaRel) Then
            editarRelacion()
        End If

    End Sub

    Public Overridable Sub TDBGrid1_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGrid1.RowColChange
        ' Each row or column change reloads the read-only preview of the current row into the tab.
        MostrarVistaPrevia()
    End Sub

    Private Sub TDBGrid1_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.FilterChange
        'Refrescamos el grid
        TDBGrid1.Refresh()
        ' Redraws the grid and its current column and row after the filter changes.
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()
    End Sub

    Private Sub TDBGrid1_AfterFilter(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FilterEventArgs) Handles TDBGrid1.AfterFilter
        'Refrescamos el grid
        TDBGrid1.Refresh()
        ' Runs the same redraw once the filter has been applied.
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()
    End Sub

    Private Sub TDBGrid1_BeforeRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles TDBGrid1.BeforeRowColChange
        ' Redraws before the grid moves to another cell.
        TDBGrid1.Refresh()
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()
    End Sub

#End Region

#Region "Metodos Propios del uso de la ficha"


    ''' <summary>
    ''' With True, deletes the main record: the table name comes from the form name through
    ''' DameNombres without prefix, and the id is idTabla. With False, deletes the current related
    ''' row and refreshes the grid. Any exception is reported as a missing selection, whatever its
    ''' cause.
    ''' </summary>
    Private Sub eliminarRelacion(ByVal tablaPrincipal As Boolean)

        'Elimina el registro que aparece la tabla que se esta editando
        Try

            If tablaPrincipal = False Then
                'Elimina el registro que aparece en la tabla de la consulta
                negGeneral.EliminarRelacion(tablaRel, idTablaRel, -1L)
                RefrescarGrid()
            Else
                negGeneral.EliminarRelacion(negGeneral.DameNombres(Me.Name, Global.NEGGeneral.General.tipNombre.sinPre), idTabla, -1L)


            End If
            'la tabla vuelve a ser visible
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, True, False)


        Catch ex As Exception

            MessageBox.Show("Tiene que seleccionar una relación para poder borrarla", "Eliminar relación", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub


    ''' <summary>
    ''' Marks the relation as new and locks the rest of the form. It reserves the next id and
    ''' inserts the row with its parent idTabla right away, so the grid already contains it. It then
    ''' makes the tab editable and fills the id and parent text boxes.
    ''' </summary>
    Public Sub NuevaRelacion()
        'Abre la las tablas de una relacion para poder ingresar datos en la ficha
        Try

            estadoRelacion = tipestadoRelacion.Nuevo
            deshabilitarControles(False)
            ' The new id comes from CalcularIdMaximo with tipoAcceso.MaximoId, and insertarId
            ' stores it together with the parent id.
            idTablaRel = negFichas.CalcularIdMaximo(tablaRel, Global.NEGGeneral.General.tipoAcceso.MaximoId)
            negFichas.insertarId(tablaRel, negGeneral.DameNombres(Me.Name.ToString, Global.NEGGeneral.General.tipNombre.sinPre), CInt(idTabla), CInt(idTablaRel))
            Dim idNuevo As Integer = CInt(idTablaRel)
            RefrescarGrid()
            ' Binding the grid runs RowColChange, whose preview takes the first row's id: the new row stays the one edited.
            idTablaRel = idNuevo
            'la tabla donde se estan metiendo los datos vuelve a ser visible
            negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, False, True)

            ' The tab page is looked up by key tablaRel, so its name must equal the related table
            ' name. Only the page's direct child controls are visited.
            For Each con As Object In JTab.TabPages.Item(tablaRel).ControlS

                If TypeOf con Is CLPTextBox.TextBoxEx Then
                    ' Tag 0 marks the box that gets the new relation id and Tag 1 the box for the
                    ' parent id. Text boxes with other tags are left as they are.
                    Select Case CType(con, CLPTextBox.TextBoxEx).Tag
                        Case 0
                            CType(con, CLPTextBox.TextBoxEx).Text = idTablaRel

                        Case 1 'campo txtPadre
                            CType(con, CLPTextBox.TextBoxEx).Text = idTabla

                    End Select

                End If

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "NuevaRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub editarRelacion()

        Try
            ' An empty grid makes this do nothing. Otherwise the id is read from column 0 of the
            ' current row, so that column must hold the related table's id.
            If TDBGrid1.RowCount > 0 Then
                estadoRelacion = tipestadoRelacion.Editar
                'Pasa valores de la base al formulario
                ' print the number on seleted row
                idTablaRel = Me.TDBGrid1.Columns(0).CellValue(Me.TDBGrid1.Row)
                negFichas.EditarRelacion(JTab, dt, TDBGrid1, tablaRel) 'carga los datos 
                'la tabla donde se estan metiendo los datos vuelve a ser visible
                negFichas.TabVisible(JTab, dt, TDBGrid1, tablaRel, False, False)

                'El nuevo, el editar y el eliminar desabilitados
                'Guardar y Cancelar habilitados
                negFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.antesDeAceptar)
                ' Controls are locked after the tab is loaded and the buttons are switched,
                ' matching the state NuevaRelacion leaves.
                deshabilitarControles(False)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "editarRelacion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' TieneVista returns a positive id when the user saved a view for this form and query. That
    ''' view's XML is loaded and applied, and the caption shows both counts, e.g. "Mi vista : Filas
    ''' Totales 120 Filas Filtradas : 35". Otherwise the default orange styles are applied.
    ''' </summary>
    Public Sub RefrescarDiseñoGrid(ByVal pidConsulta As Integer)

        Try
            'Comprobamos que el grid tenga una vista creada
            IdConDiseño = Me.negGeneral.TieneVista(idUsuario, Me.Name, pidConsulta)

            'Si el grid tiene una vista creada por el usuario la visualizamos sino mostramos la de sistema
            If IdConDiseño > 0 Then
                'Leemos y cargamos el XML de la BBDD en el GRID.
                LeerFicheroBBDD(IdConDiseño)

                CargarDiseñoGrid(IdConDiseño)
                'Poner título de la vista del Grid
                TDBGrid1.Splits(0).Caption = DimeNombreVistaActual() & " : Filas Totales " & dt.Rows.Count.ToString & " Filas Filtradas : " & TDBGrid1.RowCount.ToString
            Else
                negGeneral.CargarEstilosGridNaranja(TDBGrid1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' True enables the toolbar, grid and both top panels; False locks them while a relation is
    ''' being entered or edited, so the current row cannot change mid-edit.
    ''' </summary>
    Public Sub deshabilitarControles(ByVal estado As Boolean)
        bntBarFicha.Enabled = estado
        TDBGrid1.Enabled = estado
        SplitContainer2.Panel1.Enabled = estado
        SplitContainer1.Panel1.Enabled = estado

    End Sub
    Public Sub MostrarVistaPrevia()
        Try

            ' With no rows the tab keeps whatever it was showing.
            If TDBGrid1.RowCount > 0 Then
                ' print the number on seleted row
                ' The grid's own table: RowColChange also runs this while RefrescarGrid binds the grid, before dt is set.
                idTablaRel = Me.TDBGrid1.Columns(0).CellValue(Me.TDBGrid1.Row)
                negFichas.TabVisible(JTab, CType(TDBGrid1.DataSource, DataTable), TDBGrid1, tablaRel, True, False)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MostrarVistaPrevia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

End Class
