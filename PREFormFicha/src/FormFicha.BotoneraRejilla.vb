' Builds the toolbar, grid and relation-button behaviour of the record form: the header Aceptar
' and Cerrar buttons, the detail-edit buttons (nueva, aceptar, cancelar) and the context menus of
' the detail grid TDBGrid1 and the relation list TDBGridBTN. Saving and deleting go to the
' NEGFichas and NEGGeneral business objects, and the handlers then refresh the grid and reset
' button states through TabVisible and ManejoBotonesFicha. Hovering over TDBGrid1 stores the
' column under the pointer in colOcultar and relabels the menu items, so every column action in
' the context menu applies to the last column hovered. Errors are mostly caught and shown in
' information message boxes instead of being propagated.
Imports C1.Win.C1TrueDBGrid
Imports NEGFichas
Imports NEGGeneral
Imports PREHerramientaControldiseñosGrid
Imports CLPTextBox
Imports NEGInforme
Imports NEGAgenda
Imports PREFormAviso

Partial Public Class FormFicha
    Inherits System.Windows.Forms.Form

#Region "Variables Privadas"

    ''' <summary>
    ''' Header splitter size; its property setter also moves SplitContainer2.
    ''' </summary>
    Private _CbAjustarSplitCabecera As TipoEspacio = TipoEspacio.Estandar
    Private _CbAjustarSplitTab As TipoEspacio = TipoEspacio.Estandar
    ''' <summary>
    ''' One bold font is created here and reused by TDBGridBTN_FetchRowStyle for every highlighted
    ''' row instead of creating a font on each style request.
    ''' </summary>
    Private _fuenteRelSel As New Font("Tahoma", 9, FontStyle.Bold)
    ''' <summary>
    ''' The icon resources are converted to bitmaps once, so the row-style handler only assigns
    ''' existing images.
    ''' </summary>
    Private _imgCarpetaLectura As Bitmap = My.Resources.CarpetaLectura.ToBitmap
    Private _imgCarpetaEscritura As Bitmap = My.Resources.CarpetaEscritura.ToBitmap
    ''' <summary>
    ''' Cleared each time a relation row is hovered in TDBGridBTN.
    ''' </summary>
    Dim NombreTablaRelSel As String = ""

#End Region


#Region " Declaraciones Globales "

    Dim negocioFichas As New NEGFichas.General
    Dim negocioGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Per-user security rows; TDBGrid1_DoubleClick passes them to ComprobarSeguridad with tablaRel
    ''' before it allows editing.
    ''' </summary>
    Protected dtSeguridadUsuarioFicha As DataTable = New DataTable

#End Region

#Region "Propiedades"

    Public Property idUsuario() As Object
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Object)
            _idUsuario = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without an As clause, so this property and the other untyped ones below are typed
    ''' Object.
    ''' </summary>
    Public Property idTabla()
        Get
            Return _idTabla
        End Get
        Set(ByVal value)
            _idTabla = value
        End Set
    End Property

    Public Property idTablaRel()
        Get
            Return _idTablaRel
        End Get
        Set(ByVal value)
            _idTablaRel = value
        End Set
    End Property

    Public Property estadoPrincipal()
        Get
            Return estPrincipal
        End Get
        Set(ByVal value)
            estPrincipal = value
        End Set
    End Property

    Public Property estadoRelacion()
        Get
            Return estRelacion
        End Get
        Set(ByVal value)
            estRelacion = value
        End Set
    End Property

    Public Property tablaRel() As String
        Get
            Return _tablaRel
        End Get
        Set(ByVal value As String)
            _tablaRel = value
        End Set
    End Property

    Public Property tabla() As String
        Get
            Return _tabla
        End Get
        Set(ByVal value As String)
            _tabla = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the value and then moves SplitContainer2's splitter. MuyGrande gives 200,
    ''' Grande 160, Mediano 120, Estandar 80 and Pequeño 40, so each step down is 40 pixels.
    ''' MuyPequeño gives 20 and Ninguno gives 0. For example, assigning TipoEspacio.Mediano leaves
    ''' the header area at SplitterDistance 120. A value outside these cases is stored but does not
    ''' move the splitter.
    ''' </summary>
    Public Property CbAjustarSplitCabecera() As TipoEspacio
        Get
            Return _CbAjustarSplitCabecera
        End Get
        Set(ByVal value As TipoEspacio)
            _CbAjustarSplitCabecera = value
            Select Case _CbAjustarSplitCabecera
                Case TipoEspacio.MuyGrande
                    SplitContainer2.SplitterDistance = 200
                Case TipoEspacio.Grande
                    SplitContainer2.SplitterDistance = 160
                Case TipoEspacio.Mediano
                    SplitContainer2.SplitterDistance = 120
                Case TipoEspacio.Estandar
                    SplitContainer2.SplitterDistance = 80
                Case TipoEspacio.Pequeño
                    SplitContainer2.SplitterDistance = 40
                Case TipoEspacio.MuyPequeño
                    SplitContainer2.SplitterDistance = 20
                Case TipoEspacio.Ninguno
                    SplitContainer2.SplitterDistance = 0
            End Select
        End Set
    End Property

#End Region

    Public Sub New()
        MyBase.New()
        ' If InitializeComponent throws, the message is shown and the constructor still returns,
        ' so the form can exist with only part of its controls set up.
        Try
            InitializeComponent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Public Overridable Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' Header validation must pass before anything is saved; on failure nothing runs and no
        ' event is raised.
        If validarDatosCabecera() = False Then
            Exit Sub
        End If

        ' MetodoBotonAceptar is outside the Try, so only exceptions thrown by handlers of
        ' Event_TBtnAceptar_Click are caught and shown here.
        Me.MetodoBotonAceptar()
        Try
            RaiseEvent Event_TBtnAceptar_Click()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Event_TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub


    Public Overridable Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        ' When the main record is still new, closing first calls eliminarRelacion(True) and then
        ' raises the close event to the handlers.
        If Me.estadoPrincipal = FormFicha.tipestadoPrincipal.Nuevo = True Then
            eliminarRelacion(True)
        End If
        Try
            RaiseEvent Event_TBtnCerrar_Click()
        Catch ex As Exception

            MessageBox.Show(ex.Message, "Lanzar evento Event_TBtnCerrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub TBtnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Me.NuevaRelacion()
        ' After NuevaRelacion prepares the entry, the detail buttons are switched to the Nuevo
        ' state.
        negocioFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.Nuevo)
    End Sub

    '*****************************************************************************************
    'Nombre:TBtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion:Desencadena el proceso de editar de una relación, es decir, 
    '*****************************************************************************************
    Private Sub TBtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click

        Me.editarRelacion()
    End Sub


    '*****************************************************************************************
    'Nombre:TBtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion:Desencadena el proceso de eliminar de una relación, 
    '*****************************************************************************************
    Public Overridable Sub TBtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click

        ' eliminarRelacion(False) runs only on Yes.
        If MessageBox.Show("Se va a eliminar la relación permanentemente, ¿desea continuar?", "Eliminar relación", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Me.eliminarRelacion(False)
        End If

        ' DesabilitarNuevo runs even when the user answers No, so the button state is recalculated
        ' for tablaRel in both cases.
        Me.DesabilitarNuevo(Me.tablaRel)
    End Sub
    '*****************************************************************************************
    'Nombre:TBtnImprimirCuadricula_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion: Lanza el menu contextual del click en el botón de imprimir cuadrícula 
    '*****************************************************************************************
    Private Sub TBtnImprimirCuadricula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnImprimirCuadricula.Click

        ' Cursor.Position is in screen coordinates, so the menu opens where the pointer is.
        CMTbtnImprimirCuadricula.Show(Cursor.Position)
    End Sub

    '*****************************************************************************************
    'Nombre:TBtnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion: Lanza el menu contextual del click en el botón Imprimir de informes o fichas
    '*****************************************************************************************
    Private Sub TBtnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnImprimir.Click
        CmTBtnImprimir.Show(Cursor.Position)
    End Sub

    Private Sub btnNuevaRela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaRela.Click
        ' Same validation as btnAceptar; a failed check leaves the entry open and unsaved.
        If Me.validarDatosTab() = False Then
            Exit Sub
        End If
        ' Saves and immediately starts another NuevaRelacion, so several relations can be entered
        ' one after another; DesabilitarNuevo then updates the Nuevo button for tablaRel.
        MetodobtnNuevaRela_Click()
        Me.DesabilitarNuevo(Me.tablaRel)
    End Sub
    Protected Sub MetodobtnNuevaRela_Click()
        Try
            ' The second argument joins "txt" with the relation table name; for tablaRel
            ' "Contactos" it is "txtContactos". The data goes through the dt table and the JTab
            ' tab control, and the form name is passed as well.
            negocioFichas.GrabarDatos(Me.idTablaRel, "txt" & Me.tablaRel, Me.dt, Me.tablaRel, "campopadre", Me.JTab, Me.Name.ToString)
            RefrescarGrid()
            ' The two flags here (False, True) differ from btnAceptar (True, False) and
            ' btnCancelar (True, True).
            negocioFichas.TabVisible(Me.JTab, Me.dt, Me.TDBGrid1, Me.tablaRel, False, True)
            NuevaRelacion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodobtnNuevaRela_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click



        ' Validation runs before the bookmark is taken, so a rejected entry does not touch the
        ' grid position.
        If Me.validarDatosTab() = False Then
            Exit Sub
        End If
        'Guardamos el bookmark
        Dim pos1 As Integer = Me.TDBGrid1.Bookmark

        ' The bookmark is taken before saving and restored afterwards, so the grid returns to the
        ' row that was current before the save and refresh.
        MetodobtnAceptar_Click()
        Me.TDBGrid1.Bookmark = pos1

        Me.DesabilitarNuevo(Me.tablaRel)
    End Sub
    Protected Sub MetodobtnAceptar_Click()
        Try
            'Grabamos los datos y refrescamos el grid


            negocioFichas.GrabarDatos(Me.idTablaRel, "txt" & Me.tablaRel, Me.dt, Me.tablaRel, "campopadre", Me.JTab, Me.Name.ToString)

            ' Agenda appointments are inserted after GrabarDatos and before the refresh, so the
            ' refreshed grid reflects the saved record.
            InsertarCitasAgenda()

            Me.RefrescarGrid()

            'Ponemos el grid visible
            negocioFichas.TabVisible(Me.JTab, Me.dt, Me.TDBGrid1, Me.tablaRel, True, False)


            'Deshabilitamos los botones Aceptar y Cancelar
            negocioFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.Activo)

            'Deshabilitamos los controles
            deshabilitarControles(True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodobtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "CmBtnCancelarClick"


    '*****************************************************************************************
    'Nombre:btnCancelar_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion:Oculta el grid de detalle ,actualiza los botones a su estado inicial:estadoBotones.activo 
    'y deshabilita los controles
    '*****************************************************************************************
    Private Sub btnCancelar_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancelling is followed by DesabilitarNuevo, so the Nuevo button state is re-derived from
        ' tablaRel just as it is after saving or deleting.
        Me.MetodobtnCancelar_Click()
        Me.DesabilitarNuevo(Me.tablaRel)
    End Sub

    '*****************************************************************************************
    'Nombre:MetodobtnCancelar_Click()
    'Descripcion:Oculta el grid de detalle ,actualiza los botones a su estado inicial:estadoBotones.activo 
    'y deshabilita los controles
    '*****************************************************************************************
    Protected Sub MetodobtnCancelar_Click()
        Try
            ' The grid is shown and the buttons and controls are reset before any deletion. If the
            ' deletion throws, the form is still left in read mode.
            negocioFichas.TabVisible(Me.JTab, Me.dt, Me.TDBGrid1, Me.tablaRel, True, True)
            negocioFichas.ManejoBotonesFicha(btnAceptar, btnCancelar, btnNuevaRela, Global.NEGFichas.General.estadoBotones.Activo)
            deshabilitarControles(True)

            'Eliminamos si el estado era nuevo
            If estadoRelacion = tipestadoRelacion.Nuevo = True Then
                'Eliminamos la relación
                negocioGeneral.EliminarRelacion(Me.tablaRel, Me.idTablaRel, -1)
                ' A new relation that is cancelled is deleted through EliminarRelacion with -1 as
                ' the third argument. The grid is then refreshed and shown again so the removed
                ' row disappears.
                Me.RefrescarGrid()
                negocioFichas.TabVisible(Me.JTab, Me.dt, Me.TDBGrid1, Me.tablaRel, True, True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodobtnCancelar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Grid Resultado"


    '*****************************************************************************************
    'Nombre:CmTDBGrid1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    'Descripcion:Define el comportamiento de todos los botones del menu contextual: 
    'OcultarTStripMItem, FijarTStripMItem, PieTStripMItem, VistaGridTStripMItem
    'AgruparTStripMItem,Agrupar Ocultar
    'FijarTStripMItem
    'PieTStripMItem
    'VistaGridTStripMItem
    'AgruparTStripMItem
    '*****************************************************************************************

    Private Sub CmTDBGrid1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTDBGrid1.ItemClicked

        Try
            ' posicionInicial is never assigned, so it keeps its default 0 and FijarTStripMItem
            ' inserts the column at the front.
            Dim posicionInicial As Integer
            Dim columnadestino As Integer
            Dim ColOrigen As C1.Win.C1TrueDBGrid.C1DisplayColumn

            ' Both sides are upper-cased, so the menu-item names match regardless of case.
            Select Case e.ClickedItem.Name.ToUpper
                Case "OcultarTStripMItem".ToUpper
                    ' colOcultar holds the name of the last column hovered, which
                    ' TDBGrid1_FetchCellTips sets.
                    TDBGrid1.Splits(0).DisplayColumns(colOcultar).Visible = False

                Case "FijarTStripMItem".ToUpper
                    ' The column is pinned by copying it to index 0 and then removing the
                    ' original, which the insertion has shifted one place right. For example, a
                    ' column at index 3 is inserted at 0, so its original now sits at 4, which
                    ' equals columnadestino (3 + 1) and is removed.
                    columnadestino = Me.TDBGrid1.Splits(0).DisplayColumns.IndexOf(TDBGrid1.Splits(0).DisplayColumns(colOcultar)) + 1
                    ColOrigen = Me.TDBGrid1.Splits(0).DisplayColumns(colOcultar)
                    TDBGrid1.Splits(0).DisplayColumns.Insert(posicionInicial, ColOrigen)
                    TDBGrid1.Splits(0).DisplayColumns.RemoveAt(columnadestino)

                    ' After the move the column is looked up again by name and frozen, so it stays
                    ' visible when scrolling horizontally.
                    TDBGrid1.Splits(0).DisplayColumns(colOcultar).Frozen = True

                Case "PieTStripMItem".ToUpper

                    ' The item's own caption is the toggle state. "Ver Pie" turns footers on and
                    ' relabels the item "Ocultar Pie", and any other caption turns them off.
                    If e.ClickedItem.Text = ("Ver Pie") Then
                        TDBGrid1.ColumnFooters = True
                        e.ClickedItem.Text = "Ocultar Pie"
                    Else
                        TDBGrid1.ColumnFooters = False
                        e.ClickedItem.Text = "Ver Pie"
                    End If

                    ' The orange style set is reapplied after each layout change here and in the
                    ' cases below.
                    negocioGeneral.CargarEstilosGridNaranja(TDBGrid1)

                Case "VistaGridTStripMItem".ToUpper

                    ' The caption switches between form view, which also gets gradient heading and
                    ' record-selector styles, and normal view; after each switch it names the
                    ' other view.
                    If e.ClickedItem.Text = "Vista Formulario" Then
                        TDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Form
                        e.ClickedItem.Text = "Vista General"

                        TDBGrid1.Splits(0).HeadingStyle.BackColor = System.Drawing.Color.Lavender
                        TDBGrid1.Splits(0).HeadingStyle.BackColor2 = System.Drawing.Color.White
                        TDBGrid1.Splits(0).HeadingStyle.GradientMode = C1.Win.C1TrueDBGrid.GradientModeEnum.ForwardDiagonal

                        TDBGrid1.Splits(0).RecordSelectorStyle.BackColor = System.Drawing.Color.White
                        TDBGrid1.Splits(0).RecordSelectorStyle.BackColor2 = System.Drawing.Color.LightSteelBlue
                        TDBGrid1.Splits(0).RecordSelectorStyle.GradientMode = C1.Win.C1TrueDBGrid.GradientModeEnum.ForwardDiagonal

                    Else
                        TDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Normal
                        e.ClickedItem.Text = "Vista Formulario"

                    End If

                    negocioGeneral.CargarEstilosGridNaranja(TDBGrid1)
                    '------------------------------------------------------------------------------------------------------------------------

                Case "AgruparTStripMItem".ToUpper


                    ' The first seven characters decide the action: "Ocultar" removes a grouping
                    ' and anything else adds one. A caption shorter than seven characters throws
                    ' and ends in the outer message box.
                    If e.ClickedItem.Text.Substring(0, 7) = "Ocultar" Then

                        ' Both branches remove the most recently added grouped column; with a
                        ' single group, index 0 is that column.
                        If ((TDBGrid1.GroupedColumns.Count) > 1) Then

                            Me.TDBGrid1.GroupedColumns.RemoveAt((TDBGrid1.GroupedColumns.Count - 1))
                        ElseIf (TDBGrid1.GroupedColumns.Count) = 1 Then
                            Me.TDBGrid1.GroupedColumns.RemoveAt(0)
                        End If

                        ' When the last group is removed, the grid returns to normal view and the
                        ' caption offers grouping by the current column again.
                        If TDBGrid1.GroupedColumns.Count = 0 Then
                            Me.TDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Normal
                            e.ClickedItem.Text = "Agrupar " & colOcultar
                        End If


                    Else
                        ' The grid is put into GroupBy view before the hovered column is added.
                        ' The caption then reads "Ocultar <column>" after the first grouping and
                        ' the generic last-grouping text after further groupings.
                        Me.TDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy
                        Me.TDBGrid1.GroupedColumns.Add(TDBGrid1.Columns.Item(Me.colOcultar))
                        If (TDBGrid1.GroupedColumns.Count) > 1 Then
                            e.ClickedItem.Text = "Ocultar último agupado"
                        Else
                            e.ClickedItem.Text = "Ocultar " & colOcultar
                        End If

                    End If
                    'Cargamos el estilo del grid original

                    negocioGeneral.CargarEstilosGridNaranja(TDBGrid1)

                ' Groups by the "id" + tabla column only when nothing is grouped yet, and makes
                ' that column visible first. For tabla "Clientes" the column is "idClientes". If a
                ' grouping already exists, only the styles are reapplied.
                Case "AgruparIdTStripMItem".ToUpper
                    'Mostramos el identificador de tabla
                    If TDBGrid1.GroupedColumns.Count = 0 Then
                        Me.TDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy
                        TDBGrid1.Splits(0).DisplayColumns("id" + Me.tabla).Visible = True

                        Me.TDBGrid1.GroupedColumns.Add(TDBGrid1.Columns.Item("id" + Me.tabla))
                    End If
                    'Cargamos el estilo del grid original
                    negocioGeneral.CargarEstilosGridNaranja(TDBGrid1)

                Case "ConfigurarTStripMItem".ToUpper()
                    Try
                        Dim CF1 As frmHerramientaDiseños
                        ' The design tool gets the grid, form name, relation table and user id,
                        ' runs modally and is disposed once it closes.
                        CF1 = New frmHerramientaDiseños(Me.TDBGrid1, Me.Name.ToString(), tablaRel, Me.idUsuario)
                        CF1.ShowDialog(Me)
                        CF1.Dispose()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "ConfigurarTStripMItem", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                Case "VerOcultarColumnasTStripMItem".ToUpper()
                    ' Modal dialog for showing or hiding TDBGrid1's columns.
                    Dim objColumnas As New PREHerramientaColumnas.frmColumnas(TDBGrid1)
                    objColumnas.ShowDialog(Me)

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CmTDBGrid1_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

    Private Sub FuncionAgregadoTStripMItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles FuncionAgregadoTStripMItem.DropDownItemClicked
        Try

            Dim clickedItem As String = e.ClickedItem.Name.ToString
            ' Unlike the other menu handlers, these names are compared exactly, including case.
            Select Case clickedItem
                Case "SumaTStripMItem"
                    ' Each choice sets the aggregate of the hovered column and a matching label in
                    ' its footer; footers appear once PieTStripMItem has turned them on.
                    TDBGrid1.Columns(colOcultar).Aggregate = C1.Win.C1TrueDBGrid.AggregateEnum.Sum
                    TDBGrid1.Columns(colOcultar).FooterText = "Suma"
                Case "MaximoTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Máximo"
                    TDBGrid1.Columns(colOcultar).Aggregate = C1.Win.C1TrueDBGrid.AggregateEnum.Max
                Case "MediaTStripMItem"

                    TDBGrid1.Columns(colOcultar).FooterText = "Media"
                    TDBGrid1.Columns(colOcultar).Aggregate = C1.Win.C1TrueDBGrid.AggregateEnum.Average
                Case "TotalTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Total"
                    TDBGrid1.Columns(colOcultar).Aggregate = C1.Win.C1TrueDBGrid.AggregateEnum.Count
                Case "MinimoTStripMItem"
                    TDBGrid1.Columns(colOcultar).FooterText = "Mínimo"
                    TDBGrid1.Columns(colOcultar).Aggregate = C1.Win.C1TrueDBGrid.AggregateEnum.Min

            End Select
            ' The refresh makes the grid show the new aggregate.
            TDBGrid1.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "FuncionAgregadoTStripMItem_DropDownItemClicked:" + e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
    '*****************************************************************************************
    'Descripcion:Añadir máxima funcionalidad para el botón de imprimir cuadricula
    '*****************************************************************************************
    Private Sub CMTbtnImprimirCuadricula_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTbtnImprimirCuadricula.ItemClicked
        Try

            Select Case e.ClickedItem.Name.ToString.ToUpper()
                Case "VistaPrevIaTStripMItem".ToUpper
                    negocioGeneral.CargarVistaPrevia(TDBGrid1, False)
                Case "PDFTStripMItem".ToUpper
                    ' The file name is the grid caption joined with the current date and time,
                    ' with "/" and ":" removed because Windows file names cannot contain them. The
                    ' file is written under the application's RECURSOS\PDF folder.
                    Dim PDFFile As String = My.Application.Info.DirectoryPath & "\RECURSOS\PDF\" & Replace(Replace(Me.TDBGrid1.Splits(0).Caption & Date.Now() & ".pdf", "/", ""), ":", "")
                    'Este método exporta el resulset a formato PDF
                    TDBGrid1.ExportToPDF(PDFFile)
                    'Abrimos el documento
                    Try
                        ' The PDF is opened with its associated program; if that fails, the
                        ' message reports a missing reader. The export itself is covered by the
                        ' outer Try.
                        System.Diagnostics.Process.Start(PDFFile)
                    Catch ex As Exception
                        MessageBox.Show("No se encuentra Adobe Reader", "Exportar PDF", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Case "WordTStripMItem".ToUpper
                    ' Same naming rule as the PDF export, but in RECURSOS\DOC with an .rtf
                    ' extension. Here a failure to open the file falls through to the outer
                    ' message box.
                    Dim RTfile As String = My.Application.Info.DirectoryPath & "\RECURSOS\DOC\" & Replace(Replace(Me.TDBGrid1.Splits(0).Caption & Date.Now() & ".rtf", "/", ""), ":", "")
                    'Este método exporta el resulset a formato RTF
                    TDBGrid1.ExportToRTF(RTfile)
                    'Abrimos el documento
                    System.Diagnostics.Process.Start(RTfile)

                Case "ExcelTStripMItem".ToUpper

                    ' Exported to RECURSOS\XLS, then opened through a late-bound Excel instance
                    ' created with CreateObject. The instance is made visible and left running for
                    ' the user.
                    Dim XLfile As String = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace(Me.TDBGrid1.Splits(0).Caption & Date.Now() & ".XLS", "/", ""), ":", "")

                    TDBGrid1.ExportToExcel(XLfile)

                    'Abrimos el documento

                    Dim XLApp As Excel.Application = CreateObject("Excel.Application")
                    Dim XLs As Excel.Workbook

                    'abrimos el .xls
                    XLs = XLApp.Workbooks.Open(XLfile)

                    XLfile = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace(Me.TDBGrid1.Splits(0).Caption & Date.Now() & ".xls", "/", ""), ":", "")

                    XLApp.Visible = True
                    'Liberamos los objetos para que los elimine el recolector de basura
                    XLApp = Nothing
                    XLs = Nothing
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTbtnImprimirCuadricula_ItemClicked: " + e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Runs as the pointer moves over cells. It relabels the menu items with the hovered column's
    ''' name and stores that name in colOcultar, so later context-menu clicks act on this column.
    ''' Any exception, for example a caption shorter than seven characters, is swallowed silently.
    ''' </summary>
    Private Sub TDBGrid1_FetchCellTips(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellTipsEventArgs) Handles TDBGrid1.FetchCellTips

        Try
            ' When the grouping item currently offers "Agrupar", its caption is rebuilt as
            ' "Agrupar <hovered column>". For example, hovering "Nombre" gives "Agrupar Nombre".
            If CmTDBGrid1.Items.Item("AgruparTStripMItem").Text.Substring(0, 7).ToUpper = "AGRUPAR" Then
                CmTDBGrid1.Items.Item("AgruparTStripMItem").Text = CmTDBGrid1.Items.Item("AgruparTStripMItem").Text.Substring(0, 7) & " " & e.Column.Name.ToString
            ElseIf CmTDBGrid1.Items.Item("AgruparTStripMItem").Text.Substring(0, 7).ToUpper = "Ocultar" Then
                CmTDBGrid1.Items.Item("AgruparTStripMItem").Text = "Ocultar " & Strings.Right(CmTDBGrid1.Items.Item("AgruparTStripMItem").Text, CmTDBGrid1.Items.Item("AgruparTStripMItem").Text.Length - 7)
            End If
            CmTDBGrid1.Items.Item("OcultarTStripMItem").Text = "Ocultar " & e.Column.Name.ToString
            CmTDBGrid1.Items.Item("FijarTStripMItem").Text = "Fijar " & e.Column.Name.ToString
            CmTDBGrid1.Items.Item("FuncionAgregadoTStripMItem").Text = "Función agregado " & e.Column.Name.ToString
            colOcultar = e.Column.Name.ToString
        Catch

        End Try
    End Sub

    '*****************************************************************************************
    'Nombre:TDBGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    'Descripcion:Invoca el proceso de la edición de una relación al dar un doble click 
    'en el grid de detalle siempre que 
    '1º--) El botón de edición esté habilitado. Este control lo hemos realizado controlando 
    ' el estado de los botones: activo o inactivo
    ' 2º) Que el usurio sea  <<EDITOR>>  de la tabla.
    '*****************************************************************************************
    Public Overridable Sub TDBGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.DoubleClick
        ' Editing by double-click needs both the Editar toolbar button to be enabled and a passing
        ' security check for tablaRel.
        If TBtnEditar.Enabled Then
            If negocioFichas.ComprobarSeguridad(Me.dtSeguridadUsuarioFicha, Me.tablaRel) Then
                editarRelacion()
            End If
        End If
    End Sub

    Public Overridable Sub TDBGrid1_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGrid1.RowColChange
        ' Each row or column change refreshes the preview through MostrarVistaPrevia.
        MostrarVistaPrevia()

    End Sub
#Region " TDBGridBTN "


    Private Sub TDBGrid1_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.FilterChange
        ' The grid and the current column and row are redrawn after a filter change, after
        ' filtering and before the current cell moves.
        TDBGrid1.Refresh()
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()

    End Sub

    Private Sub TDBGrid1_AfterFilter(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FilterEventArgs) Handles TDBGrid1.AfterFilter

        TDBGrid1.Refresh()
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()

    End Sub
    Private Sub TDBGrid1_BeforeRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles TDBGrid1.BeforeRowColChange
        TDBGrid1.Refresh()
        TDBGrid1.RefreshCol()
        TDBGrid1.RefreshRow()

    End Sub


    Private Sub TDBGridBTN_FetchCellTips(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellTipsEventArgs) Handles TDBGridBTN.FetchCellTips


        Try

            ' Hovering a relation row moves TDBGridBTN's current row to it, passing the row index
            ' through its string form as the bookmark.
            TDBGridBTN.Bookmark = e.Row.ToString

            TDBGridBTN.Refresh()

            NombreTablaRelSel = ""
        Catch ex As Exception

            MessageBox.Show(ex.Message, "TDBGrid1_FetchCellTips", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    '****************************************************************************************
    'Nombre:TDBGridBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    'Descripcion:Desencadena el proceso del click:
    'si estado de relaciones=leer--->refrescael grid de detalle de la relación:Refrescar Grid()
    '/-->Refrescar el grid:grd
    'Deshabilita el campo de relación
    '*****************************************************************************************
    Private Sub TDBGridBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGridBTN.Click


        ' Metodo_TDBGridBTN_Click runs first. Afterwards, if the clicked row's first column names
        ' a tab page of JTab whose Tag converts to "-1", the Editar, Eliminar and Nuevo toolbar
        ' buttons are disabled.
        Me.Metodo_TDBGridBTN_Click()

        If CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(0).Text.ToString <> "" AndAlso _
           Convert.ToString(CType(JTab.TabPages(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(0).Text.ToString), Control).Tag) = "-1" Then
            TBtnEditar.Enabled = False
            TBtnEliminar.Enabled = False
            TBtnNuevo.Enabled = False

        End If

    End Sub

    '****************************************************************************************
    'Nombre:TDBGridBTN_FetchRowStyle(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs)
    'Descripcion:Da estilo al grid de las relaciones, dando estilo diferente a la relación seleccionada 
    '*****************************************************************************************
    Private Sub TDBGridBTN_FetchRowStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles TDBGridBTN.FetchRowStyle

        Try
            ' The row whose first column equals tablaRel, compared without case, is drawn with an
            ' orange gradient and the bold shared font, marking the selected relation.
            If TDBGridBTN.Columns(0).CellText(e.Row).ToUpper = Me.tablaRel.ToUpper Then
                e.CellStyle.BackColor = Color.Orange
                e.CellStyle.BackColor2 = Color.White
                e.CellStyle.GradientMode = C1.Win.C1TrueDBGrid.GradientModeEnum.BackwardDiagonal

                e.CellStyle.ForeColor = Color.Black

                e.CellStyle.Font = _fuenteRelSel

            End If

            ' Every row gets a folder image: the CarpetaLectura bitmap when the fourth column
            ' reads exactly "11", and the CarpetaEscritura bitmap otherwise.
            If TDBGridBTN.Columns(3).CellText(e.Row).ToString = "11" Then
                e.CellStyle.ForegroundImage = _imgCarpetaLectura
            Else
                e.CellStyle.ForegroundImage = _imgCarpetaEscritura
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridBTN_FetchRowStyle", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region


End Class
