' Base grid window that loads the rows of a stored procedure into GC, applies saved layouts, and
' lets the user mark rows, run a process on them or print a report for them. The caller sets
' NombreProc, NombreForm, idUsuario and idCfgCampo, picks tipoPantalla, and then calls
' RefrescarGrid. RefrescarGrid binds the data, restores the user's layout through a cached XML
' file, fills the designs menu and wires the cell editors. In action mode the Seleccion check
' column drives the per-row handlers, which fill CantidadValida and, when ControlAlmacen is on, a
' default almacen; RecorrerRegistrosSeleccionados then copies the marked rows into
' dtFilasSeleccionadas. Subclasses override EjecutarProceso and the row hooks to act on that
' table.
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Public Class frmEjecutarAccionAdvGrid
    ''' <summary>
    ''' Loads the grid and tells whether the user has a saved view for this form; RefrescarGrid uses
    ''' both.
    ''' </summary>
    Private NGGrid As New NEGGeneralAdvGrid.Grid
    ''' <summary>
    ''' Runs plain selects: the procedure re-run in RefrescarDatos and the design list in
    ''' CargarDiseñosCmGrid.
    ''' </summary>
    Private NGSql As New NEGGeneralAdvGrid.SQL
    ''' <summary>
    ''' Reads the stored layout bytes for one design in LeerFicheroBBDD.
    ''' </summary>
    Private NFGeneral As New NEGFichas.General
    Private colOcultar As String

    '- Cadena SQL a ejecutar, que se pasa al form
    Public consultaSQL As String
    ''' <summary>
    ''' Holds the marked rows that a process or a report acts on. RecorrerRegistrosSeleccionados
    ''' replaces it with a fresh clone of the bound table, so any reference taken earlier goes
    ''' stale.
    ''' </summary>
    Public dtFilasSeleccionadas As New DataTable
    ''' <summary>
    ''' Key for saved layouts: TieneVista, the ConDiseño query and the design tool all look designs
    ''' up by this name.
    ''' </summary>
    Public NombreForm As String
    Public idUsuario As Integer

    ''' <summary>
    ''' Each value picks a SplitterDistance in CbAjustarSplitTabPage; a higher value gives a smaller
    ''' distance and so a larger lower panel. Quintuple matches no case there, so the lower panel
    ''' stays shown and the splitter keeps its current distance.
    ''' </summary>
    Public Enum TipoEspacio
        Ocultar = 0
        Minimo = 1
        Reducido = 2
        Estandar = 3
        Doble = 4
        Triple = 5
        Cuadrúple = 6
        Quintuple = 7
        ' Spellings of the subclasses, by the room their lower panel needs.
        Maximizar = Ocultar
        Normal = Ocultar
        Minimizar = Minimo
        TabPage = Minimo
        ENTRECONTROLES = Minimo
        media = Reducido
        EspacioInferior = Reducido
    End Enum
    ''' <summary>
    ''' Determina los espacios en pantalla para la busqueda y muestra mas o menos registros a la vez en el grid 
    ''' </summary>
    ''' <remarks></remarks>
    Private _CbAjustarSplitTab As TipoEspacio = TipoEspacio.Estandar

    Private _NombreProc As String

    ''' <summary>
    ''' Table last loaded or bound to GC. The selection methods reread it from GC.DataSource, and
    ''' metodoButtonCheck_CheckedChangedSinAlmacen checks its columns.
    ''' </summary>
    Private dtTabla As New DataTable
    ''' <summary>
    ''' Id of the user's saved view found by RefrescarGrid; 0 or less means no view, and the default
    ''' layout is kept.
    ''' </summary>
    Private idConDiseño As Integer
    ''' <summary>
    ''' Entity whose reports fill the print menu on Load and whose data CargarDatos returns when
    ''' printing; set it before the form is first shown.
    ''' </summary>
    Public idCfgCampo As Integer
    ''' <summary>
    ''' Last SQL built by CargarDiseñosCmGrid, kept only between building and running it.
    ''' </summary>
    Private cadenaSQL As String

    '- Propiedades -------------------------------
    Protected ControlAlmacen As Boolean = True

    Private _TipoPantalla As enumTipoPantalla

    ''' <summary>
    ''' One editor instance shared by crearBoton and crearBotonEspecial, so every column given it
    ''' raises the same ButtonEdit_ButtonClick.
    ''' </summary>
    Private ButtonEdit As New RepositoryItemButtonEdit
    ''' <summary>
    ''' Check editor placed on the Seleccion column in action mode; its CheckedChanged feeds the
    ''' per-row selection handler.
    ''' </summary>
    Private ButtonCheck As New RepositoryItemCheckEdit
    ''' <summary>
    ''' Supplies the default almacen of a material when a row is marked.
    ''' </summary>
    Private negAlmacen As New NEGFichas.Almacen

    ''' <summary>
    ''' EjecutarAccion, and every alias equal to it, shows the marking and process buttons, adds the
    ''' Seleccion editor and prints only the marked rows; Listados prints every bound row.
    ''' </summary>
    Public Enum enumTipoPantalla
        EjecutarAccion = 0
        Listados = 1
        ' Spellings of the subclasses: those that run a process show its buttons.
        GenerarProceso = EjecutarAccion
        Lista = EjecutarAccion
        listado = EjecutarAccion
        Ficha = EjecutarAccion
        VerNormal = EjecutarAccion
        h_g_b = Listados
        Personalizado = Listados
        frmDetalleActualizarCitas = Listados
    End Enum

    ''' <summary>
    ''' An error from InitializeComponent is shown rather than rethrown, so the caller still gets an
    ''' instance, possibly with controls missing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Me.InitializeComponent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Load fires on the first Show, so idCfgCampo must already be set here, or the print menu is
    ''' built for the wrong entity.
    ''' </summary>
    Private Sub frmEjecutarAccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Informe As NEGInforme.General = New NEGInforme.General
        Try 'Cargar informes de la entidad seleccionada
            Informe.CargarInformes(Me.idCfgCampo, Me.CmBtnImprimir)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmEjecutarAccion_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Setting the value also shows or hides the action buttons at once; reading it never touches
    ''' the controls.
    ''' </summary>
    Public Property tipoPantalla() As enumTipoPantalla
        Get
            Return _TipoPantalla
        End Get
        Set(ByVal value As enumTipoPantalla)
            _TipoPantalla = value
            estiloPantalla(value)
        End Set
    End Property

    ''' <summary>
    ''' Setting the value moves the splitter right away; the field alone does not.
    ''' </summary>
    Public Property CbAjustarSplitTabPage() As TipoEspacio
        Get
            Return _CbAjustarSplitTab
        End Get
        Set(ByVal value As TipoEspacio)
            _CbAjustarSplitTab = value
            ' Shows the lower panel first, so a value with no matching case, such as Quintuple,
            ' still leaves it visible.
            Me.SplitContainer1.Panel2Collapsed = False

            Select Case _CbAjustarSplitTab
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Cuadrúple
                    Me.SplitContainer1.Panel2Collapsed = False
                    ' The distances run from 250 for Cuadrúple up to 550 for Minimo; for example,
                    ' Reducido and its aliases media and EspacioInferior give 450.
                    Me.SplitContainer1.SplitterDistance = 250
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Triple
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.SplitContainer1.SplitterDistance = 300
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Doble
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.SplitContainer1.SplitterDistance = 350
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Estandar
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.SplitContainer1.SplitterDistance = 400
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Reducido
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.SplitContainer1.SplitterDistance = 450
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Minimo
                    Me.SplitContainer1.Panel2Collapsed = False
                    Me.SplitContainer1.SplitterDistance = 550
                Case frmEjecutarAccionAdvGrid.TipoEspacio.Ocultar
                    ' Ocultar and its aliases Maximizar and Normal hide the lower panel; the
                    ' splitter distance is left as it was.
                    Me.SplitContainer1.Panel2Collapsed = True
            End Select

        End Set
    End Property
    ''' <summary>
    ''' Name of the procedure that RefrescarGrid and RefrescarDatos run to fill the grid.
    ''' </summary>
    Public Property NombreProc() As String
        Get
            Return _NombreProc
        End Get
        Set(ByVal value As String)
            _NombreProc = value
        End Set
    End Property

#Region "Botones que llaman a los menus contextuales"
    Private Sub btnHerramientas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHerramientas.Click
        ' Both buttons open their context menu at the mouse pointer instead of under the button.
        Me.CmBtnHerramientas.Show(Cursor.Position)
    End Sub
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Me.CmBtnImprimir.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Como en la tabla (045): el informe de la opción (Name, su fichero; Tag, su carpeta) en el visor, con lo que da su
    ''' SQLValido para las filas marcadas (pantalla de acción) o listadas (listado), por su primera columna id.
    ''' </summary>
    Public Overridable Sub CmBtnImprimir_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnImprimir.ItemClicked
        Dim fReport As New frmReport("cob")
        ' Listing mode prints every row bound to GC; action mode swaps in only the marked rows
        ' below.
        Dim filas As DataTable = Me.GC.DataSource
        Try
            ' The aliases GenerarProceso, Lista, listado, Ficha and VerNormal equal
            ' EjecutarAccion, so they take this path too.
            If tipoPantalla = enumTipoPantalla.EjecutarAccion Then
                RecorrerRegistrosSeleccionados()
                filas = Me.dtFilasSeleccionadas
            End If
            ' The key is the first column whose name starts with "id", ignoring case. If no column
            ' matches, First throws, and the catch shows the error without opening the report.
            Dim clave As DataColumn = filas.Columns.Cast(Of DataColumn).First(Function(c) c.ColumnName.StartsWith("id", StringComparison.OrdinalIgnoreCase))
            ' The key values are joined with " ," and a trailing space is added: rows with ids 3
            ' and 7 give "3 ,7 ". With no marked rows the text is a single space.
            fReport.reportDocument1.SetDataSource(New NEGInforme.General().CargarDatos(Me.idCfgCampo, e.ClickedItem.Name, String.Join(" ,", filas.Rows.Cast(Of DataRow).Select(Function(r) r(clave).ToString)) & " "))
            ' A Tag that starts with "\\" is a network path and is used as it is; any other Tag is
            ' taken as relative to the program folder. The Name of the item is then appended as
            ' the file.
            fReport.reportDocument1.FileName = If(Strings.Left(e.ClickedItem.Tag, 2) = "\\", "", My.Application.Info.DirectoryPath) & e.ClickedItem.Tag & e.ClickedItem.Name
            fReport.CrystalReportViewer1.ReportSource = fReport.reportDocument1
            ' Opens the report as a child of the same MDI parent, filling its area.
            fReport.MdiParent = Me.MdiParent
            fReport.Dock = DockStyle.Fill
            fReport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Imprimir informe", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Funciones de Grid"

    '- RefrescarGrid()
    '- ------------------------------------------------------------
    '- Carga los datos y crea columnas necesarias para el control
    '- ------------------------------------------------------------
    Protected Sub RefrescarGrid()
        Try

            ' Drops the old columns so RecorrerRegistrosSeleccionados can rebuild the table from a
            ' clone of the new data.
            Me.dtFilasSeleccionadas.Columns.Clear()
            'Cargamos grid pasando la consulta sql
            Me.dtTabla = NGGrid.CargarAdvGrid(Me.GC, Me.GC.MainView, Me.NombreProc, NEGGeneralAdvGrid.Grid.tipoConsulta.Procedimiento, NEGGeneralAdvGrid.Grid.tipoAcceso.Local, Me.idUsuario, -1)

            'Ejecutar configuración del diseño del grid
            Me.idConDiseño = Me.NGGrid.TieneVista(Me.idUsuario, Me.NombreForm)
            ' The file is written before the layout is restored, because CargarDiseñoGrid reads
            ' only from that file.
            If Me.idConDiseño > 0 Then
                LeerFicheroBBDD(Me.idConDiseño)
                CargarDiseñoGrid(Me.idConDiseño)
            End If

            ' crearBoton runs after the layout restore, so its width and button settings on
            ' idAlmacen override any saved values. It needs an idAlmacen column whenever
            ' ControlAlmacen is True.
            CargarDiseñosCmGrid()
            crearBoton()

            If tipoPantalla = enumTipoPantalla.EjecutarAccion Then
                ' Detaching before attaching keeps a single handler when RefrescarGrid is called
                ' more than once; removing a handler that is not attached does nothing.
                RemoveHandler Me.ButtonCheck.CheckedChanged, AddressOf ButtonCheck_CheckedChanged
                AddHandler Me.ButtonCheck.CheckedChanged, AddressOf ButtonCheck_CheckedChanged
                ' Action mode needs a Seleccion column in the data; without it this line throws,
                ' and the catch below reports it.
                Me.GV.Columns.Item("Seleccion").ColumnEdit = ButtonCheck
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the procedure and rebinds the result without rereading the layout or rewiring
    ''' editors, so the column settings already on GV remain.
    ''' </summary>
    Public Sub RefrescarDatos()
        Try

            ' Runs NombreProc through the select helper rather than CargarAdvGrid, so only the
            ' data changes.
            Me.dtTabla = Me.NGSql.EjecutarSelect(Me.NombreProc, NEGGeneralAdvGrid.Grid.tipoAcceso.Local)
            Me.GC.DataSource = Me.dtTabla

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Caches a layout on disk as RECURSOS\TMP\TMPDiseño_&lt;id&gt;.xml. An existing file is reused
    ''' as it is, so the database is read only when the file is absent.
    ''' </summary>
    Private Sub LeerFicheroBBDD(ByVal idConDiseño As Integer)
        Try
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CStr(idConDiseño) & ".xml") = False Then
                Dim fsSalida As FileStream
                Dim arrBytes() As Byte
                ' Rows(0) throws when no design has this id; the catch shows the message and no
                ' file is written.
                arrBytes = CType(Me.NFGeneral.EjecutarSelect(" SELECT Diseño " & _
                                                    " FROM ConDiseño " & _
                                                    " WHERE idConDiseño=" & CStr(idConDiseño) & "", NEGGeneral.General.tipoAcceso.Local).Rows(0).Item("Diseño"), Byte())
                Dim lngDatos As Long
                ' UBound is the last index, so adding 1 gives the byte count: a 10-byte layout has
                ' UBound 9.
                lngDatos = UBound(arrBytes) + 1

                Dim rutaFich As String
                rutaFich = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CStr(idConDiseño) & ".xml"
                ' This runs only when the file is missing, so OpenOrCreate always creates it here.
                fsSalida = New FileStream(rutaFich, FileMode.OpenOrCreate, FileAccess.Write)
                fsSalida.Write(arrBytes, 0, CInt(lngDatos))
                fsSalida.Close()
                fsSalida = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub


    ''' <summary>
    ''' Needs the file written by LeerFicheroBBDD first; a missing file ends in the catch.
    ''' </summary>
    Private Sub CargarDiseñoGrid(ByVal pidCondiseño As Integer)
        Try
            Me.GC.MainView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & CStr(pidCondiseño) & ".xml")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñoGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Añado los registros seleccionados a un datatable
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DevolverRegistrosSeleccionados(ByVal pFilaSelecciona As Integer)
        ' Maps a GV row handle to its row in the bound table, so sorting or filtering in the view
        ' does not pick the wrong row.
        Try
            dtTabla = Me.GC.DataSource
            Dim drv As System.Data.DataRowView = CType(Me.GV.GetRow(pFilaSelecciona), System.Data.DataRowView)
            Dim rowIndex As Integer = dtTabla.Rows.IndexOf(drv.Row)
            ' ImportRow adds to dtFilasSeleccionadas, which must already share the columns of
            ' dtTabla.
            dtFilasSeleccionadas.ImportRow(dtTabla.Rows(rowIndex))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Devolver Registros Seleccionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub RecorrerRegistrosSeleccionados()

        Dim i As Integer = 0
        Dim x As DataRow

        Try
            dtTabla = Me.GC.DataSource
            Dim rowArray = dtTabla.Select("Seleccion=True")
            ' Clone copies the columns but no rows, so each call starts from an empty selection.
            dtFilasSeleccionadas = dtTabla.Clone() ' create structure the same
            ' AcceptChanges commits pending edits, so the imported rows come across as unchanged
            ' rather than modified.
            dtTabla.AcceptChanges()
            ' The filter needs a boolean Seleccion column; otherwise Select throws, and the catch
            ' leaves the clone empty.
            For Each x In dtTabla.Select("Seleccion=True")
                Me.dtFilasSeleccionadas.ImportRow(x)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Recorrer Registros Seleccionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the same five buttons to one visibility: shown only for EjecutarAccion and its aliases.
    ''' </summary>
    Private Sub estiloPantalla(ByVal tipo As enumTipoPantalla)

        If tipo = enumTipoPantalla.EjecutarAccion Then
            Me.btnDesMarcarTodos.Visible = True
            Me.btnEjecutarProceso.Visible = True
            Me.btnMarcarTodos.Visible = True
            Me.btnVerTodos.Visible = True
            Me.btnVerSeleccionados.Visible = True
        Else
            Me.btnDesMarcarTodos.Visible = False
            Me.btnEjecutarProceso.Visible = False
            Me.btnMarcarTodos.Visible = False
            Me.btnVerTodos.Visible = False
            Me.btnVerSeleccionados.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only forms with ControlAlmacen set get the search button on idAlmacen, and that column must
    ''' exist.
    ''' </summary>
    Protected Sub crearBoton()
        Try
            If Me.ControlAlmacen Then

                RemoveHandler ButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
                AddHandler ButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick

                ButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                ' A new RepositoryItemButtonEdit starts with one button, which is why Buttons(0)
                ' can be used without adding one.
                ButtonEdit.Buttons(0).ToolTip = "Seleccionar el almacen al que va a ir este material"
                ButtonEdit.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
                ButtonEdit.Buttons(0).Image = My.Resources.find
                ButtonEdit.Buttons(0).ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
                ButtonEdit.Buttons(0).Appearance.BackColor = Color.Transparent
                ButtonEdit.Buttons(0).Appearance.BorderColor = Color.Transparent
                ButtonEdit.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
                Me.GV.Columns("idAlmacen").ColumnEdit = ButtonEdit
                Me.GV.Columns("idAlmacen").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
                ' Fixed at 50 pixels and locked so the glyph button stays the same size.
                Me.GV.Columns("idAlmacen").Width = 50
                Me.GV.Columns("idAlmacen").OptionsColumn.AllowSize = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearBoton", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Same editor as crearBoton on any named column, with the caption "Buscar" added. Because the
    ''' instance is shared, that caption also appears on idAlmacen, and a click in either column
    ''' fills idAlmacen and NomAlmacen.
    ''' </summary>
    Protected Sub crearBotonEspecial(ByVal pnombreColumna As String)
        Try

            RemoveHandler ButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
            AddHandler ButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick

            ButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ButtonEdit.Buttons(0).ToolTip = "Seleccionar el almacen al que va a ir este material"
            ButtonEdit.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            ButtonEdit.Buttons(0).Image = My.Resources.find
            ButtonEdit.Buttons(0).ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
            ButtonEdit.Buttons(0).Appearance.BackColor = Color.Transparent
            ButtonEdit.Buttons(0).Appearance.BorderColor = Color.Transparent
            ButtonEdit.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
            ButtonEdit.Buttons(0).Caption = "Buscar"
            Me.GV.Columns(pnombreColumna).ColumnEdit = ButtonEdit
            Me.GV.Columns(pnombreColumna).ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            Me.GV.Columns(pnombreColumna).Width = 50
            Me.GV.Columns(pnombreColumna).OptionsColumn.AllowSize = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearBotonEspecial", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEjecutarProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEjecutarProceso.Click
        ' ContextMenuStrip.Show returns at once, so the marked rows are collected before the user
        ' picks an item, and dtFilasSeleccionadas is filled by the time EjecutarProceso runs.
        Me.dtFilasSeleccionadas.Clear()
        Me.CmBtnEjecutarProceso.Show(Cursor.Position)
        RecorrerRegistrosSeleccionados()
    End Sub
    Private Sub CmTDBGrid_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTDBGrid.ItemClicked
        ' Names are compared in upper case, so menu item names may use any casing.
        Select Case e.ClickedItem.Name.ToUpper

            Case "VISTAGRIDTSTRIPMITEM"
                ' The item text names the view it will switch to: while it reads "Vista
                ' Formulario", LV is shown next and the text flips.
                If e.ClickedItem.Text = "Vista Formulario" Then
                    Me.GC.MainView = Me.LV
                    e.ClickedItem.Text = "Vista General"
                Else
                    Me.GC.MainView = Me.GV
                    e.ClickedItem.Text = "Vista Formulario"
                End If

            Case "CONFIGURARSTRIPMITEM"
                'Mostar el formulario de configuración de diseños
                Dim DLGConfigurar As PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños
                ' The design tool gets the grid, the form key and the user, so designs it saves
                ' are the ones TieneVista and CargarDiseñosCmGrid find later.
                DLGConfigurar = New PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños(Me.GC, Me.NombreForm, Me.idUsuario)
                DLGConfigurar.ShowDialog(Me)
                DLGConfigurar.Dispose()

            Case "VEROCULTARCOLUMNASTSTRIPMITEM"
                Dim DLGVerColumnas As PREHerramientaVerColumnasAdvGrid.frmVerColumnas
                DLGVerColumnas = New PREHerramientaVerColumnasAdvGrid.frmVerColumnas(Me.GC)
                DLGVerColumnas.StartPosition = FormStartPosition.CenterScreen
                DLGVerColumnas.ShowDialog(Me)
                DLGVerColumnas.Dispose()

            Case "ESTADISTICATSTRIPMITEM"

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the designs submenu from ConDiseño rows for NombreForm; each item carries its
    ''' design id in Name and Tag.
    ''' </summary>
    Private Sub CargarDiseñosCmGrid()
        Dim dt As New DataTable
        Dim i As Integer = 0
        Dim Item As ToolStripMenuItem
        Try
            ' Single quotes in NombreForm are doubled, so a name such as O'Brien stays inside the
            ' SQL literal.
            Me.cadenaSQL = " SELECT idCondiseño, NombreDiseño " & _
                                " FROM ConDiseño " & _
                                " WHERE NombreFormulario='" & Replace(Me.NombreForm, "'", "''") & "' "

            dt = Me.NGSql.EjecutarSelect(Me.cadenaSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.Local)
            'Limpiar

            If Me.DiseñosTStripMItem.DropDownItems.Count > 0 Then
                Me.DiseñosTStripMItem.DropDownItems.Clear()
            End If
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Item = New ToolStripMenuItem
                    Item.Name = dt.Rows(i).Item("idCondiseño").ToString
                    Item.Size = New System.Drawing.Size(152, 22)
                    Item.Text = dt.Rows(i).Item("NombreDiseño").ToString
                    ' DiseñosTStripMItem_DropDownItemClicked reads this Tag back with CInt, so it
                    ' must stay the numeric id.
                    Item.Tag = (dt.Rows(i).Item("idCondiseño").ToString)
                    Me.DiseñosTStripMItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Item})
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñosCmGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#End Region
    ''' <summary>
    ''' The item name is passed in lower case, so overrides of EjecutarProceso must compare against
    ''' lower-case names.
    ''' </summary>
    Public Sub CmBtnEjecutarProceso_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnEjecutarProceso.ItemClicked
        EjecutarProceso(e.ClickedItem.Name.ToLower)

    End Sub

    ''' <summary>
    ''' Does nothing here; subclasses run their process on dtFilasSeleccionadas, which is filled
    ''' when the process button is clicked.
    ''' </summary>
    Public Overridable Sub EjecutarProceso(ByVal Caso As String)

    End Sub

    Private Sub btnDesMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesMarcarTodos.Click
        Try
            Dim i As Integer
            If Me.ControlAlmacen Then
                ' GV row handles 0 to RowCount - 1 cover only the rows the view shows, so rows
                ' hidden by a filter keep their state.
                For i = 0 To Me.GV.RowCount - 1
                    Me.GV.SetRowCellValue(i, "Seleccion", False)
                    ' The per-row handler also clears idAlmacen, NomAlmacen and CantidadValida for
                    ' the row.
                    metodoButtonCheck_CheckedChanged(i, False)
                Next
            Else
                For i = 0 To Me.GV.RowCount - 1
                    Me.GV.SetRowCellValue(i, "Seleccion", False)
                    Me.metodoButtonCheck_CheckedChangedSinAlmacen(i, False)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMarcarTodos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every visible row and runs the same per-row logic as a single click, so each row gets
    ''' its quantity and, with ControlAlmacen, its default almacen.
    ''' </summary>
    Private Sub btnMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcarTodos.Click
        Try
            Dim i As Integer
            If Me.ControlAlmacen Then
                For i = 0 To Me.GV.RowCount - 1
                    Me.GV.SetRowCellValue(i, "Seleccion", True)
                    metodoButtonCheck_CheckedChanged(i, True)
                Next
            Else
                For i = 0 To Me.GV.RowCount - 1
                    Me.GV.SetRowCellValue(i, "Seleccion", True)
                    Me.metodoButtonCheck_CheckedChangedSinAlmacen(i, True)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMarcarTodos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnVerSeleccionados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerSeleccionados.Click
        Try
            ' A value filter on Seleccion leaves only marked rows visible; the marks themselves do
            ' not change.
            Me.GV.Columns.Item("Seleccion").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, "Seleccion=True")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMarcarTodos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnVerTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerTodos.Click
        Try
            ' An empty filter string drops the Seleccion filter and shows all rows again.
            Me.GV.Columns.Item("Seleccion").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, "")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMarcarTodos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Goes through the same two steps as RefrescarGrid: the file is written only when missing,
    ''' then the layout is restored from it.
    ''' </summary>
    Private Sub DiseñosTStripMItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles DiseñosTStripMItem.DropDownItemClicked
        Try
            LeerFicheroBBDD(CInt(e.ClickedItem.Tag))
            CargarDiseñoGrid(CInt(e.ClickedItem.Tag))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DiseñosTStripMItem_DropDownItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Menu items are matched by lower-case name; each export writes to a folder under RECURSOS and
    ''' opens the file with the program the system associates with it.
    ''' </summary>
    Private Sub CmBtnHerramientas_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnHerramientas.ItemClicked

        Dim clave As String
        Dim ArchivoPDF, ArchivoRTF, ArchivoXLS As String

        clave = e.ClickedItem.Name.ToLower
        Select Case clave
            Case "generarpdftstripmitem"
                ' The file name is the current date and time as text, with "/" and ":" removed so
                ' it is valid as a file name; its format follows the current culture.
                ArchivoPDF = My.Application.Info.DirectoryPath & "\RECURSOS\PDF\" & Replace(Replace(CStr(Now) & ".pdf", "/", ""), ":", "")
                Me.GC.ExportToPdf(ArchivoPDF)
                System.Diagnostics.Process.Start(ArchivoPDF)
            Case "imprimirenwordtstripmitem"
                ArchivoRTF = My.Application.Info.DirectoryPath & "\RECURSOS\DOC\" & Replace(Replace(CStr(Now) & ".doc", "/", ""), ":", "")
                Me.GC.ExportToRtf(ArchivoRTF)
                System.Diagnostics.Process.Start(ArchivoRTF)
            Case "exportaraexceltstripmitem"
                ArchivoXLS = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace(CStr(Now) & ".xls", "/", ""), ":", "")
                Me.GC.ExportToXls(ArchivoXLS)
                System.Diagnostics.Process.Start(ArchivoXLS)
            Case "vistapreviatstripmitem"
                ' Opens a preview only; nothing is written to disk.
                Me.GC.ShowPrintPreview()

        End Select
    End Sub


#Region "Eventos y/o métodos para seleccionar en el grid"

    ''' <summary>
    ''' The row comes from FocusedRowHandle, because the check editor's event does not carry the
    ''' row.
    ''' </summary>
    Private Sub ButtonCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim FilaSelecionada As Integer
        Dim ValorCol As Boolean
        FilaSelecionada = Me.GV.FocusedRowHandle
        ' The late-bound CheckState turns into a Boolean: Unchecked is False, and Checked or
        ' Indeterminate is True.
        ValorCol = sender.checkstate
        metodoButtonCheck_CheckedChanged(FilaSelecionada, ValorCol)

    End Sub

    ''' <summary>
    ''' Lets the user pick an almacen for the focused row from the active ones in Almacen. Rows
    ''' whose idMaterial is "0" get only a message instead.
    ''' </summary>
    Public Overridable Sub ButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If Me.GV.GetFocusedRowCellValue("idMaterial").ToString <> "0" Then
                Dim BuscarFormDLG As New PREHerramientaBuscar.FRMBuscar("NomAlmacen", _
                        "IDAlmacen", "Select IDAlmacen,NomAlmacen from Almacen WHERE activo=1", "", "", Nothing)
                BuscarFormDLG.ShowDialog(Me)
                ' An empty id means the search was closed without a choice, so the row keeps its
                ' values.
                If BuscarFormDLG.DevolverColID <> "" Then

                    Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "idAlmacen", BuscarFormDLG.DevolverColID)
                    Me.GV.SetRowCellValue(Me.GV.FocusedRowHandle, "NomAlmacen", BuscarFormDLG.DevolverColDesc)
                End If
            Else
                MessageBox.Show("Esta linea de pedido tiene un concepto facturable y no se puede asignar a ningun almacen", "Buscar almacen", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ButtonEdit_ButtonClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a row's dependent cells in step with its mark. Marking copies CantPteServir into
    ''' CantidadValida and fills the default almacen of the material; unmarking clears all three
    ''' cells.
    ''' </summary>
    Public Overridable Sub metodoButtonCheck_CheckedChanged(ByVal pFila As Integer, ByVal pValorCol As Boolean)

        Dim dt As New DataTable
        Try
            'Para los padres

            metodoButtonCheck_CheckedChanged()

            ' A negative handle means no data row, such as a group row or no focused row, so
            ' nothing is written.
            If pFila < 0 Then
                Exit Sub
            End If
            If Me.ControlAlmacen Then

                If pValorCol Then

                    Me.GV.SetRowCellValue(pFila, "CantidadValida", Me.GV.GetRowCellValue(pFila, "CantPteServir"))
                    If Me.GV.GetRowCellValue(pFila, "idMaterial").ToString <> "0" Then
                        dt = Me.negAlmacen.AlmacenPredeterminado(CInt(Me.GV.GetRowCellValue(pFila, "idMaterial")))
                        ' If the material has no default almacen, the almacen cells are left as
                        ' they were.
                        If dt.Rows.Count > 0 Then
                            Me.GV.SetRowCellValue(pFila, "idAlmacen", dt.Rows(0).Item("idAlmacen"))
                            Me.GV.SetRowCellValue(pFila, "NomAlmacen", dt.Rows(0).Item("NomAlmacen"))
                        End If
                    End If

                Else
                    Me.GV.SetRowCellValue(pFila, "idAlmacen", "")
                    Me.GV.SetRowCellValue(pFila, "NomAlmacen", "")
                    Me.GV.SetRowCellValue(pFila, "CantidadValida", "")
                End If
                ' Writes Seleccion last, so a call from Marcar or DesMarcar, which set it first,
                ' ends with the same value.
                Me.GV.SetRowCellValue(pFila, "Seleccion", pValorCol)
            Else

                Me.metodoButtonCheck_CheckedChangedSinAlmacen(pFila, pValorCol)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "metodoButtonCheck_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Version used when ControlAlmacen is False: it sets only CantidadValida and Seleccion, with
    ''' no almacen lookup.
    ''' </summary>
    Public Overridable Sub metodoButtonCheck_CheckedChangedSinAlmacen(ByVal pFila As Integer, ByVal pValorCol As Boolean)
        Dim dt As New DataTable
        Try
            If pFila < 0 Then
                Exit Sub
            End If
            If pValorCol Then
                ' Prefers CantPtePedir when the bound table has it, and otherwise uses
                ' CantPteServir; for example, a table with both columns takes CantPtePedir.
                If Me.dtTabla.Columns.Contains("CantPtePedir") Then
                    Me.GV.SetRowCellValue(pFila, "CantidadValida", Me.GV.GetRowCellValue(pFila, "CantPtePedir"))
                Else
                    Me.GV.SetRowCellValue(pFila, "CantidadValida", Me.GV.GetRowCellValue(pFila, "CantPteServir"))
                End If
            Else
                Me.GV.SetRowCellValue(pFila, "CantidadValida", "")
            End If
            Me.GV.SetRowCellValue(pFila, "Seleccion", pValorCol)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "metodoButtonCheck_CheckedChangedSinAlmacen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Empty hook called at the start of every row change; subclasses override it to react to any
    ''' change in the selection.
    ''' </summary>
    Public Overridable Sub metodoButtonCheck_CheckedChanged()

    End Sub

#End Region

End Class
