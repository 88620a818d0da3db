' Binds database query results to GC, restores saved grid layouts, exports and prints the rows,
' shows the warnings that apply to the focused row, and opens a detail form loaded by reflection
' from an external DLL. The caller fills the public fields (NombreForm, idConsulta, idCfgCampo,
' idUsuario, DtSeguridad, tipoFormulario) before showing the form, because Load, the refresh
' methods and the detail-form path all read them. RefrescarGrid stores the saved view id in
' IdConDiseño; LeerFicheroBBDD writes that view to a file and CargarDiseñoGrid restores it from
' there. When a detail form is closed with Aceptar or Cerrar, its event reaches
' Ficha_Cerrada_TBtnAceptar or Ficha_Cerrada_TBtnCerrar. The grid is reloaded only on Aceptar, and
' both handlers re-raise Event_Ficha_Cerrada with idCfgCampo.
Imports System.Data.SqlClient 'Libreria necesaria para trabajar con ExecuteReader
Imports NEGGeneral.General
Imports NEGGeneralAdvGrid.SQL
Imports NEGGeneralAdvGrid.Grid
Public Class frmTabla
    ''' <summary>
    ''' Holds the table returned by the last call to RefrescarGrid or RefrescarGridDesdeFicha. It is
    ''' public so owners can read those rows.
    ''' </summary>
    Public dtTabla As New DataTable
    Private NFGeneral As New NEGFichas.General
    Private NGGeneral As New NEGGeneral.General
    Private NGGrid As New NEGGeneralAdvGrid.Grid
    Private NGSql As New NEGGeneralAdvGrid.SQL
    ''' <summary>
    ''' Used only for DameNombres with tipNombre.klase, which turns NombreForm into the suffix of
    ''' the key column. The key column is "id" followed by that suffix, and both
    ''' DevolveridTablaSeleccionada and the print path read it.
    ''' </summary>
    Private NegocioAntigua As New NEGGeneral.General 'Eliminar, la uso porque necesito el nombre del formulario con el idConsulta
    ''' <summary>
    ''' Rows are filtered by NombreInterno = "op" &amp; NombreForm to find NombreEnsamblado. The
    ''' table is also passed to ComprobarSeguridad and to the detail form's CargaFormulario.
    ''' </summary>
    Public DtSeguridad As New DataTable 'datatable de seguridad cargado al entrar en el Menu
    Public idUsuario As Integer
    Public NombreForm As String 'Para saber que formulario lo llama(centros, usuarios, facturas etc)
    ''' <summary>
    ''' Keys the Consulta, ConDiseño and ConEstilo lookups. The search dialog and
    ''' establecerIdConsultaCargada can replace it after the form is open.
    ''' </summary>
    Public idConsulta As Integer 'Lo Utilizo para crear los formularios en CmTDBMouse_Itemclick 
    ''' <summary>
    ''' Set by RefrescarGrid from TieneVista; a value of 0 or less means no saved view was found.
    ''' DimeNombreVistaActual reads it afterwards.
    ''' </summary>
    Private IdConDiseño As Integer
    Public idCfgCampo As Integer
    ''' <summary>
    ''' Compared in upper case against SIMPLE, NORMAL and FINANCIERO; any other value leaves the
    ''' detail form without Aceptar and Cerrar handlers.
    ''' </summary>
    Public tipoFormulario As String 'Me servirá para saber que tipo de formulario debo crear (Simple o Normal)
    Private cadenaSql As String
    ''' <summary>
    ''' Stored upper-cased through estadoFicha. "PMODIFICAR" makes CrearEnsambladoFicha open the
    ''' focused record for editing; any other value, including Nothing, opens it for adding.
    ''' </summary>
    Private _estadoFicha As String
    Public Delegate Sub Event_Ficha_CerradaEventHandler(ByVal pidCfgCampo As Integer)
    ''' <summary>
    ''' Raised with idCfgCampo after a detail form closes through either button, so the owner can
    ''' react per field configuration.
    ''' </summary>
    Public Event Event_Ficha_Cerrada As Event_Ficha_CerradaEventHandler
    Public Delegate Sub Event_Ficha_AbiertaEventHandler()
    ''' <summary>
    ''' Raised from GC_DoubleClick after the security check passes and before the detail form is
    ''' built.
    ''' </summary>
    Public Event Event_Ficha_Abierta As Event_Ficha_AbiertaEventHandler
    Public Property estadoFicha() As String
        Get
            Return Me._estadoFicha
        End Get
        Set(ByVal value As String)
            ' For example "pModificar" is stored as "PMODIFICAR". Assigning Nothing throws
            ' NullReferenceException, because ToUpper is called on it.
            Me._estadoFicha = value.ToUpper
        End Set
    End Property
    Public Sub New()
        ' A failure here is shown in a message instead of being thrown, so the caller still gets
        ' an instance even if InitializeComponent stopped partway.
        Try
            InitializeComponent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub frmTabla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reads idCfgCampo at load time, so it must be set before Show. The menu items
        ' CargarInformes puts into CmBtnImprimir are later matched by Name in
        ' CmBtnImprimir_ItemClicked.
        Dim Negocio As New NEGInforme.General
        Negocio.CargarInformes(idCfgCampo, CmBtnImprimir)
    End Sub


    '#######################################################################################################################
    '#######################################################################################################################
    '##############[EVENTOS DEL FORMULARIO]#################################################################################
    '#######################################################################################################################
    '#######################################################################################################################
    Private Sub btnHerramientas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHerramientas.Click
        ' Opens the menu at the mouse position rather than anchored to the button.
        CmBtnHerramientas.Show(Cursor.Position)

    End Sub
    Private Sub CmBtnHerramientas_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnHerramientas.ItemClicked
        'Segun la opcion escogida hare una cosa u otra
        Dim pathPDF As String
        Dim pathWord As String
        Dim pathXCL As String

        ' Compares lower-cased item names, so the letter case of designer names doesn't matter; an
        ' unknown item does nothing.
        Select Case e.ClickedItem.Name.ToLower
            Case "generarpdftstripmitem"
                ' The file name is the current date and time as text with "/" and ":" removed,
                ' because Windows file names can't contain ":" and "/" would act as a folder
                ' separator. Spaces stay in the name. The text changes once per second, so two PDF
                ' exports within the same second write to the same path.
                pathPDF = My.Application.Info.DirectoryPath & "\RECURSOS\PDF\" & Replace(Replace(Date.Now & ".pdf", "/", ""), ":", "")
                GC.ExportToPdf(pathPDF)
                ' Process.Start on a document path opens it with the application associated with
                ' its extension.
                Process.Start(pathPDF)
            Case "imprimirenwordtstripmitem"
                pathWord = My.Application.Info.DirectoryPath & "\RECURSOS\DOC\" & Replace(Replace(Date.Now & ".doc", "/", ""), ":", "")
                ' ExportToRtf writes RTF content, here saved under a .doc extension.
                GC.ExportToRtf(pathWord)
                Process.Start(pathWord)
            Case "exportaraexceltstripmitem"
                pathXCL = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace(Date.Now & ".xls", "/", ""), ":", "")
                GC.ExportToXls(pathXCL)
                Process.Start(pathXCL)
            Case "vistapreviatstripmitem"
                ' Shows the preview on screen without writing any file.
                GC.ShowPrintPreview()
            Case Else
                'veremos que pasara
        End Select
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        CmBtnImprimir.Show(Cursor.Position)
    End Sub
    
    ''' <summary>
    ''' Overridable so a derived form can replace printing. The clicked item's Name is used twice:
    ''' as NombreInterno to find the CFGINFORME row for this idCfgCampo, and as the report file name
    ''' appended to RutaInforme. Only idCfgTipInforme "1" builds and shows a report here.
    ''' </summary>
    Public Overridable Sub CmBtnImprimir_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnImprimir.ItemClicked
        Dim dtInforme As New DataTable
        Dim nombreArchivoInforme As String = e.ClickedItem.Name 'Recupero el nombre del informe para pasarlo a la carpeta recursos/reports y abra ese informe
        Dim reportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Single quotes are doubled so a name containing one stays inside the SQL literal. This
        ' call sits outside any Try, so a query failure propagates to the caller.
        dtInforme = NGSql.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='" & Replace(e.ClickedItem.Name.ToString, "'", "''") & "' AND idCfgcampo=" & Me.idCfgCampo & "", NEGGeneralAdvGrid.Grid.tipoAcceso.datos)
        If dtInforme.Rows.Count > 0 Then
            Select Case dtInforme.Rows(0)("idCfgTipInforme").ToString

                Case "1" 'INFORME CELDA
                    Dim fReport As New frmReport("cob")
                    Dim dtCargaInforme As New DataTable
                    Dim pathInforme As String
                    Dim consultaSQL As String
                    pathInforme = dtInforme.Rows(0)("RutaInforme").ToString
                    ' SQLValido holds a procedure name. Its argument is the comma list of key
                    ' values from the selected rows, for example " EXEC proc '5 ,8 '", with quotes
                    ' doubled.
                    consultaSQL = " EXEC " & dtInforme.Rows(0)("SQLValido").ToString & " '" & Replace(DevolverFilasSeleccionadas("id" & NegocioAntigua.DameNombres(Me.NombreForm, NEGGeneral.General.tipNombre.klase)), "'", "''") & "'"
                    fReport.CrystalReportViewer1.Dock = DockStyle.Fill

                    Try
                        ' The procedure's rows become the report's data through SetDataSource
                        ' below.
                        dtCargaInforme = NGSql.EjecutarSelect(consultaSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.datos)
                        'Me permitirá crear el informe con rutas relativas
                        If Strings.Left(pathInforme, 2) = "\\" Then 'Ruta Absoluta
                            ' A RutaInforme starting with "\\" is a network path; it is used as
                            ' is, with the report name appended.
                            fReport.reportDocument1.FileName = pathInforme & nombreArchivoInforme
                        Else 'Ruta relativa'path
                            ' Any other RutaInforme is appended to the application folder, so it
                            ' needs a leading backslash. For example "\RECURSOS\REPORTS\" plus
                            ' "ventas.rpt" gives DirectoryPath\RECURSOS\REPORTS\ventas.rpt.
                            fReport.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & pathInforme & nombreArchivoInforme
                        End If

                        fReport.reportDocument1.SetDataSource(dtCargaInforme)
                        fReport.CrystalReportViewer1.ReportSource = fReport.reportDocument1
                        fReport.CrystalReportViewer1.Visible = True
                        ' The report opens as a child of the same MDI parent as this form.
                        fReport.MdiParent = Me.MdiParent
                        fReport.Dock = DockStyle.Fill
                        fReport.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Imprimir informe, caso 1", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                Case "2"
                Case "3"

            End Select
        End If

    End Sub

    Private Sub btnBusqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBusqueda.Click
        ' The dialog receives GC and the current idConsulta. ShowDialog is modal, so the
        ' idConsultaTMP check below runs only after the dialog closes.
        Dim fConsultas As New PREGestionConsultasAdvGrid.PREConsultasAdvGrid(Me.Name, False, idUsuario, DtSeguridad.TableName, GC, Me.idConsulta)
        fConsultas.ShowDialog()

        'A continuación, compruebo si se ha creado un nuevo filtro (idConsultaTMP) para cargarlo y sino es asi me quedo con la consulta  que venia definida como inicial
        If fConsultas.idConsultaTMP <> -1 Then
            idConsulta = fConsultas.idConsultaTMP
        End If
        fConsultas.Dispose() 'Liberamos el objeto que ya no nos hace falta

        ' Rebuilds the designs menu for the possibly new idConsulta. This handler does not reload
        ' the rows in GC.
        CargarDiseñosCmGrid()
    End Sub

    Private Sub btnAvisos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvisos.Click
        CmTBtnAvisos.Show(Cursor.Position)
    End Sub

    Private Sub btnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizar.Click
        ' Reloads through the query's stored procedure only, without reapplying a saved design.
        RefrescarGridDesdeFicha()
    End Sub

    ''' <summary>
    ''' Builds a comma list of the NombreCampoIN values in GV's selected rows, skipping empty
    ''' values. Each value is followed by " ," and the last character is then cut, so values 5 and 8
    ''' give "5 ,8 ". With no selection, or only empty values, Cadena is "", Substring(0, -1)
    ''' throws, the message is shown and the function returns Nothing.
    ''' </summary>
    Private Function DevolverFilasSeleccionadas(ByVal NombreCampoIN As String) As String
        Dim Cadena As String = ""
        Dim intGrids As Integer
        Dim Filas As Integer()
        Try
            Filas = GV.GetSelectedRows
            For intGrids = 0 To Filas.Length - 1
                If GV.GetRowCellValue(Filas(intGrids), NombreCampoIN).ToString <> "" Then
                    Cadena = Cadena & (GV.GetRowCellValue(Filas(intGrids), NombreCampoIN)) & " ,"
                End If
            Next
            Cadena = Cadena.Substring(0, Cadena.Length - 1)
            DevolverFilasSeleccionadas = Cadena
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DevolverFilasSeleccionadas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Reads the key column from the focused row of whichever view is GC.MainView: GV when the main
    ''' view's name is "GV", otherwise LV. This matches the toggle in CmTDBGrid_ItemClicked. On any
    ''' exception, such as a DBNull key, the message is shown and the function returns 0. The
    ''' callers are Avisos, the warning dialogs and modify mode.
    ''' </summary>
    Public Function DevolveridTablaSeleccionada() As Integer
        'La utilizaré para que me devuelva el idxxx que hace referencia a la tabla que se está utilizandoxxx
        Try
            Dim IdTablaSelec As Integer
            If GC.MainView.Name = "GV" Then
                IdTablaSelec = CInt(GV.GetRowCellValue(GV.FocusedRowHandle, "id" & NegocioAntigua.DameNombres(NombreForm, NEGGeneral.General.tipNombre.klase)))
            Else
                IdTablaSelec = CInt(LV.GetRowCellValue(LV.FocusedRowHandle, "id" & NegocioAntigua.DameNombres(NombreForm, NEGGeneral.General.tipNombre.klase)))
            End If
            Return IdTablaSelec
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DevolveridTablaSeleccionada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' CargarAdvGrid loads the data into a temporary GridControl together with GV, and only its
    ''' DataSource is copied to GC. After that, the saved view for this user, form and query, if
    ''' TieneVista returns above 0, is written to disk and restored. The designs menu is then
    ''' rebuilt. LeerFicheroBBDD must run before CargarDiseñoGrid, because the restore reads the
    ''' file it creates.
    ''' </summary>
    Public Sub RefrescarGrid()
        Dim GridControl As New DevExpress.XtraGrid.GridControl
        Try
            dtTabla = NGGrid.CargarAdvGrid(GridControl, GV, NombreForm, NEGGeneralAdvGrid.Grid.tipoConsulta.cdisenocpro, NEGGeneralAdvGrid.Grid.tipoAcceso.datos, idUsuario, -1)
            GC.DataSource = GridControl.DataSource
            GC.Refresh()
            GC.RefreshDataSource()
            'Comprobar si ya tiene una vista predefinida(method:TieneVista()) para Cargarla si es positivo
            IdConDiseño = NGGrid.TieneVista(idUsuario, Me.Name, idConsulta)
            If IdConDiseño > 0 Then
                LeerFicheroBBDD(IdConDiseño)
                CargarDiseñoGrid(IdConDiseño)
            End If
            CargarDiseñosCmGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Refrescar Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub RefrescarGridDesdeFicha()
        Try
            'Refrescar Grid
            Dim SQL As String
            Dim nombreConsulta As String

            SQL = "SELECT  NombreForm + '_' + NombreConsulta  FROM Consulta  WHERE idconsulta=" & idConsulta & " "
            nombreConsulta = NGSql.EjecutarSelect(SQL, NEGGeneralAdvGrid.Grid.tipoAcceso.datos).Rows(0)(0).ToString
            ' The brackets delimit the procedure name, and any "]" inside it is doubled, so "a]b"
            ' is executed as [a]]b].
            dtTabla = NGSql.EjecutarSelect("EXEC [" & Replace(nombreConsulta, "]", "]]") & "]", NEGGeneralAdvGrid.Grid.tipoAcceso.datos)
            GC.DataSource = dtTabla
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RefrescarGridDesdeFicha", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub ActualizarGrid()

    End Sub

    ''' <summary>
    ''' Returns a fixed error text on failure, so callers always get a string to display.
    ''' </summary>
    Private Function DimeNombreConsultaActual() As String
        Dim nombreConsulta As String
        Try
            nombreConsulta = NFGeneral.EjecutarSelect("SELECT NombreConsulta FROM Consulta WHERE IDConsulta=" & idConsulta & "", NEGGeneral.General.tipoAcceso.datos).Rows(0)(0).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dime Nombre Consulta Actual", MessageBoxButtons.OK, MessageBoxIcon.Information)
            nombreConsulta = "Error al Recuperar la Consulta"
        End Try

        Return nombreConsulta
    End Function
    Private Function DimeNombreVistaActual() As String
        'Recupera el Nombre de la ultima vista cargada a partir del idConDiseño(antes debe lanzarse el method TieneVista())
        'Si No hubiese ninguna vista definida, me devolverá el nombre de la Consulta como vista principal.
        Dim nombreVista As String
        Dim dtCondiseño As New DataTable
        Try
            ' Uses the IdConDiseño left by the last RefrescarGrid. When no ConDiseño row matches,
            ' for example because no saved view was found, the query name is used instead.
            dtCondiseño = NFGeneral.EjecutarSelect("SELECT NombreDiseño FROM CONDISEÑO WHERE IDCONDISEÑO=" & IdConDiseño & "", NEGGeneral.General.tipoAcceso.datos)
            If dtCondiseño.Rows.Count > 0 Then
                nombreVista = dtCondiseño.Rows(0)(0).ToString
            Else
                nombreVista = DimeNombreConsultaActual()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dime Nombre Vista Actual", MessageBoxButtons.OK, MessageBoxIcon.Information)
            nombreVista = "Error al Recuperar la Vista"
        End Try
        Return nombreVista
    End Function
    ''' <summary>
    ''' Writes the Diseño binary column of ConDiseño to RECURSOS\TMP\TMPDiseño_&lt;id&gt;.xml, but
    ''' only when that file does not exist yet. An existing file is used as it is, without being
    ''' compared to the database.
    ''' </summary>
    Private Sub LeerFicheroBBDD(ByVal pidConDiseño As Integer)
        Try
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & pidConDiseño & ".xml") = False Then
                Dim FicheroXML As IO.FileStream
                Dim buffer() As Byte 'La utilizo para cargar el campo BINARIO DISEÑO de la tabla ConDiseño
                buffer = DirectCast(NFGeneral.EjecutarSelect(" SELECT Diseño  FROM ConDiseño  WHERE idConDiseño=" & pidConDiseño & "", NEGGeneral.General.tipoAcceso.datos).Rows(0)("Diseño"), Byte())
                ' UBound + 1 is the byte count: a 2048-byte design has UBound 2047 and writes 2048
                ' bytes. A DBNull Diseño fails the DirectCast and is caught.
                Dim intLimit As Long = UBound(buffer) + 1
                Dim strPath As String = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & pidConDiseño & ".xml"
                ' The file does not exist at this point, so OpenOrCreate creates a new one.
                FicheroXML = New IO.FileStream(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                FicheroXML.Write(buffer, 0, CInt(intLimit)) 'Grabo el fichero(Nombre Consulta) en la ruta /RECURSOS/TMP/
                FicheroXML.Close()  'Cierro y libero el objeto
                FicheroXML = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Expects the file that LeerFicheroBBDD wrote for the same id, and restores the layout into
    ''' whichever view is currently GC.MainView.
    ''' </summary>
    Private Sub CargarDiseñoGrid(ByVal pidCondiseño As Integer)
        Try
            GC.MainView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & pidCondiseño & ".xml")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñoGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Only stores the id; nothing is reloaded until a refresh method runs.
    ''' </summary>
    Public Sub establecerIdConsultaCargada(ByVal pidConsulta As Integer) 'method for refresh Grid
        Me.idConsulta = pidConsulta
    End Sub

    '#######################################################################################################################
    '#######################################################################################################################
    '##############[FIN EVENTOS DEL FORMULARIO]#############################################################################
    '#######################################################################################################################
    '#######################################################################################################################

    '#######################################################################################################################
    '#######################################################################################################################
    '##############[FUNCIONES Y PROCEDIMIENTOS DEL FORMULARIO]#############################################################
    '#######################################################################################################################
    '#######################################################################################################################
    Private Sub Avisos()
        ' Avisos lists the warnings for idCfgCampo and the focused row's key that are active
        ' today: the start is on or before today, and the end is on or after today or missing. If
        ' there are none, GCAviso is hidden.
        Dim strSql As String
        Dim dtAviso As New DataTable
        Try
            ' Date.Today is inserted as text in the current culture's format, so the database has
            ' to interpret that text. If DevolveridTablaSeleccionada fails, it returns 0 and the
            ' query looks for idTabla 0.
            strSql = " SELECT TipAviso.DesTipAviso as [Tipo Aviso], Aviso.DesAviso as Aviso, FecInicio as [Fecha Inicio], FecFin as [Fecha Fin] " & _
                     "FROM Aviso LEFT OUTER JOIN  TipAviso ON Aviso.idTipAviso = TipAviso.idTipAviso " & _
                     " WHERE (Aviso.idCfgCampo = " & idCfgCampo & ") AND  (Aviso.idTabla = " & DevolveridTablaSeleccionada() & ")" & _
                     "AND  ( (Aviso.FecInicio<='" & Date.Today() & "' AND Aviso.FecFin>='" & Date.Today() & "') OR ((Aviso.FecInicio<='" & Date.Today() & "' AND Aviso.FecFin IS NULL)))"
            dtAviso = NGSql.EjecutarSelect(strSql, NEGGeneralAdvGrid.Grid.tipoAcceso.datos)
            If dtAviso.Rows.Count > 0 Then
                GCAviso.DataSource = dtAviso
                GVAviso.BestFitColumns()
                ' Columns(1) is Aviso, following the SELECT order. It is widened after the best
                ' fit.
                GVAviso.Columns(1).Width = 300
                GCAviso.Visible = True
                GCAviso.BringToFront()
                ' The panel is placed relative to GC: 560 pixels right of its left edge and 292
                ' (22 + 270) above its bottom. For example, GC.Bottom 700 gives Top 408.
                GCAviso.Left = GC.Left + 560
                GCAviso.Top = GC.Bottom - 22 - 270
            Else
                GCAviso.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Avisos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds DiseñosTStripMItem with one item for each ConDiseño row of idConsulta. The menu is
    ''' cleared first so repeated calls don't duplicate entries. Each item's Tag holds idCondiseño
    ''' as text, and the cadenaSql field is overwritten on every call.
    ''' </summary>
    Private Sub CargarDiseñosCmGrid()
        Dim DtisenosCM As New DataTable
        Dim intControlMenu As Integer = 0
        Dim control As ToolStripMenuItem


        Try
            'Compruebo si tiene DISEÑOS definidos para la CONSULTA y los cargo en nuevos MENUS
            cadenaSql = " SELECT idCondiseño, NombreDiseño  FROM ConDiseño  WHERE idConsulta=" & idConsulta & " "
            DtisenosCM = NGSql.EjecutarSelect(cadenaSql, NEGGeneralAdvGrid.Grid.tipoAcceso.datos)
            'Vacio el menu Diseños para que no se dupliquen las entradas cada vez que hago el proceso
            If DiseñosTStripMItem.DropDownItems.Count > 0 Then
                DiseñosTStripMItem.DropDownItems.Clear()
            End If

            If DtisenosCM.Rows.Count > 0 Then
                For intControlMenu = 0 To DtisenosCM.Rows.Count - 1
                    control = New ToolStripMenuItem()
                    control.Name = DtisenosCM.Rows(intControlMenu)("idCondiseño").ToString
                    control.Size = New System.Drawing.Size(152, 22)
                    control.Text = DtisenosCM.Rows(intControlMenu)("NombreDiseño").ToString
                    control.Tag = DtisenosCM.Rows(intControlMenu)("idCondiseño").ToString 'Me sirve para recuperarlo en DIseñosTstripMItemDropDownItemsClicked
                    DiseñosTStripMItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {control})
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDiseñosCmGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub CrearFormularioFichaDLL(ByVal OpcionPulsada As String, ByVal TipoForm As String)
        Try
            ' The full type name is NombreEnsamblado from the DtSeguridad row "op" & NombreForm, a
            ' dot, and DameNombres of Me.Name. If no row matches, (0) throws and the catch below
            ' shows it.
            CrearEnsambladoFicha(DtSeguridad.Select("NombreInterno='op" & Me.NombreForm & "'")(0)("NombreEnsamblado").ToString & "." & NGGeneral.DameNombres(Me.Name, NEGGeneral.General.tipNombre.formulario), OpcionPulsada) 'Siendo(NombreEnsamblado.NombreFORM ej:PREFormMantenimiento.frmMantenimiento) ,OPCIÓN(gAdd=añadir, gModify=modificar, etc)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Crear Formulario Ficha", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Sub Ficha_Cerrada_TBtnCerrar()
        Try
            ' The Cerrar path re-raises the event without reloading the grid.
            RaiseEvent Event_Ficha_Cerrada(idCfgCampo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Ficha_Cerrada_TBtnCerrar", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Public Sub Ficha_Cerrada_TBtnAceptar()
        ' Saves GV's focused row handle before the reload and restores it by position afterwards.
        ' If the reload changes row order or count, focus lands on whatever record now has that
        ' handle. The event is raised after the reload, so listeners see the new rows.
        Dim IdFila As Integer = GV.FocusedRowHandle
        RefrescarGridDesdeFicha()
        GV.UnselectRow(0)
        GV.FocusedRowHandle = IdFila
        GV.SelectRow(IdFila)
        Try
            RaiseEvent Event_Ficha_Cerrada(idCfgCampo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Event_Ficha_Cerrada", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    '[NUEVO MODUL0 [DOBLE CLCK-->CREA EL NUEVO FORMULARIO]]##########################################################################################
    '##################################################################################################################################################
    Private Sub CrearEnsambladoFicha(ByVal nombreCompletoEnsamblado As String, ByVal pOpcionPulsada As String) 'El nombre tiene que venir compuesto por  NOMBREENSAMBLADO.NOMBREFORM
        Dim nombreEnsamblado As String
        Dim pos As Integer
        Dim dllExterna As System.Reflection.Assembly
        Dim tipoObjeto As System.Type
        Dim Formulario As Object 'Lo declaro object y me servirá para definirlo como quiera
        Try
            ' The assembly name is the text before the first dot. "ABC.frmX" gives pos 4 and the
            ' name "ABC", so DLLEXTERNAS\ABC.dll is loaded. Without a dot, pos is 0, Left gets -1
            ' and throws ArgumentException, which is caught.
            pos = InStr(nombreCompletoEnsamblado, ".")
            nombreEnsamblado = Strings.Left(nombreCompletoEnsamblado, pos - 1)
            dllExterna = Reflection.Assembly.LoadFrom(My.Application.Info.DirectoryPath & "\DLLEXTERNAS\" & nombreEnsamblado & ".dll")

            'Obtengo el tipo teniendo en cuenta el valor del parámetro "nombre completo de clase"
            tipoObjeto = dllExterna.GetType(nombreCompletoEnsamblado)

            ' A tipoFormulario of Nothing makes ToUpper throw, which the outer catch shows.
            Select Case tipoFormulario.ToUpper
                Case "SIMPLE"
                    Formulario = New PREFormFichaSimple.FormFichaSimple
                Case "NORMAL"
                    Formulario = New PREFormFicha.FormFicha
                Case "FINANCIERO"
                    Formulario = New PREFormFichaFinanciero.FormFichaFinanciero
            End Select

            ' The constructor taking idUsuario is tried first. When the type has none,
            ' MissingMethodException switches to the parameterless constructor. The handler
            ' wiring, state, loading and opening below run for either constructor.
            Try
                Formulario = Activator.CreateInstance(tipoObjeto, New Object() {idUsuario})
            Catch e As MissingMethodException
                'Si es el constructor cambia
                Formulario = Activator.CreateInstance(tipoObjeto)
            End Try
            ' Each handler is wired by casting to the concrete class. If the loaded type is not
            ' that class, CType throws InvalidCastException and the form is not opened.
            Select Case tipoFormulario.ToUpper
                Case "SIMPLE"
                    AddHandler CType(Formulario, PREFormFichaSimple.FormFichaSimple).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(Formulario, PREFormFichaSimple.FormFichaSimple).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
                Case "NORMAL"
                    AddHandler CType(Formulario, PREFormFicha.FormFicha).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(Formulario, PREFormFicha.FormFicha).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
                Case "FINANCIERO"
                    AddHandler CType(Formulario, PREFormFichaFinanciero.FormFichaFinanciero).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(Formulario, PREFormFichaFinanciero.FormFichaFinanciero).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
            End Select

            ' estadoPrincipal, idTabla and CargaFormulario are resolved at run time on an Object
            ' variable. The enum values from PREFormFicha.FormFicha are used for every form type.
            If estadoFicha = "PMODIFICAR" Then
                Formulario.estadoPrincipal = Global.PREFormFicha.FormFicha.tipestadoPrincipal.pmodificar
                ' idTabla comes from the focused row; if reading it fails, it is 0.
                Formulario.idTabla = DevolveridTablaSeleccionada()
            Else
                Formulario.estadoPrincipal = Global.PREFormFicha.FormFicha.tipestadoPrincipal.paniadir
            End If
            Formulario.Dock = DockStyle.Fill
            Formulario.CargaFormulario(DtSeguridad, idUsuario)
            ' AbrirVentana opens the detail form under this form's MdiParent.
            NGGeneral.AbrirVentana(CType(Formulario, System.Windows.Forms.Form), MdiParent, NEGGeneral.General.tipoFormulario.normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearEnsambladoFicha", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    '##################################################################################################################################################
    '##################################################################################################################################################
    Protected Sub eventoFicha(ByVal pFormulario As Object, ByVal ptipoFormulario As String)
        'Me verifica si tiene definido un evento Ficha para que me cierre corretamente y refrezque el grid
        'tipo interno 
        Try
            ' Lets derived forms that build their own detail form get the same Aceptar and Cerrar
            ' handling. An unknown type wires nothing.
            Select Case ptipoFormulario.ToUpper
                Case "SIMPLE"
                    AddHandler CType(pFormulario, PREFormFichaSimple.FormFichaSimple).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(pFormulario, PREFormFichaSimple.FormFichaSimple).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
                Case "NORMAL"
                    AddHandler CType(pFormulario, PREFormFicha.FormFicha).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(pFormulario, PREFormFicha.FormFicha).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
                Case "FINANCIERO"
                    AddHandler CType(pFormulario, PREFormFichaFinanciero.FormFichaFinanciero).Event_TBtnAceptar_Click, AddressOf Ficha_Cerrada_TBtnAceptar
                    AddHandler CType(pFormulario, PREFormFichaFinanciero.FormFichaFinanciero).Event_TBtnCerrar_Click, AddressOf Ficha_Cerrada_TBtnCerrar
                Case Else

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eventoFicha", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub CmTDBGrid_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTDBGrid.ItemClicked
        'Controla las opciones marcadas en el contextmenustrip
        Dim fHerVerColumnas As PREHerramientaVerColumnasAdvGrid.frmVerColumnas
        Dim fEstadistica As PREEstadistica.frmEstadistica
        Dim NombreOpcionSeleccionada As String
        NombreOpcionSeleccionada = e.ClickedItem.Name.ToUpper
        Select Case NombreOpcionSeleccionada
            Case "VISTAGRIDTSTRIPMITEM" 'Controla el tipo de vista visualizada
                ' The item's Text is the only record of which view is active. "Vista Formulario"
                ' switches to LV and relabels the item; any other text switches back to GV. The
                ' labels here must match the designer's initial text.
                If e.ClickedItem.Text = "Vista Formulario" Then
                    GC.MainView = LV
                    e.ClickedItem.Text = "Vista General"
                Else
                    GC.MainView = GV
                    e.ClickedItem.Text = "Vista Formulario"
                End If
            Case "CONFIGURARSTRIPMITEM" 'Abre el formulario de diseño de la tabla

                ' The dialog is modal, and the designs menu is rebuilt afterwards because designs
                ' may have been added or removed.
                Dim fmDisenos As New PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños(idConsulta, GC, NombreForm.ToString, "", idUsuario)
                fmDisenos.ShowDialog(Me)
                CargarDiseñosCmGrid()
            Case "VEROCULTARCOLUMNASTSTRIPMITEM" 'Al escogerla me muestra el formulario VERCOLUMNAS(Nombre exacto formulario)
                fHerVerColumnas = New PREHerramientaVerColumnasAdvGrid.frmVerColumnas(GC)
                fHerVerColumnas.StartPosition = FormStartPosition.CenterScreen
                fHerVerColumnas.ShowDialog(Me)
            Case "ESTADISTICATSTRIPMITEM" 'Selecciona un informe automaticamente
                ' The statistics form receives GV even while LV is the main view.
                fEstadistica = New PREEstadistica.frmEstadistica(idConsulta, idUsuario, Me.Name, GV)
                NGGeneral.AbrirVentana(CType(fEstadistica, System.Windows.Forms.Form), Me.MdiParent, NEGGeneral.General.tipoFormulario.normal)
            Case Else
                'Vacio de momento
        End Select
    End Sub
    Private Sub DiseñosTStripMItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles DiseñosTStripMItem.DropDownItemClicked
        Try

            ' Tag holds the id as text and is converted to Integer at run time. The file is
            ' written first, then the layout is restored from it.
            LeerFicheroBBDD(e.ClickedItem.Tag) 'Crear el fichero fisico a partir del binario de la tabla ConsultaDisenos
            CargarDiseñoGrid(e.ClickedItem.Tag) 'Cargar la vista que me indica el idConDiseño(Fichero xml creado con el method CargarDiseñoGrid)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DiseñosTStripMItem_DropDownItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub CmTBtnAvisos_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTBtnAvisos.ItemClicked
        Dim fAviso As PREFormAviso.frmAviso
        Dim fGestionAviso As PREFormAviso.frmGestionAviso
        Dim NombreOpcionSeleccionada As String = e.ClickedItem.Name.ToUpper

        Select Case NombreOpcionSeleccionada
            Case "NUEVOTSTRIPMITEM"
                fAviso = New PREFormAviso.frmAviso(DevolveridTablaSeleccionada(), idCfgCampo)
                fAviso.ShowDialog(Me)
            Case "GESTIONTSTRIPMITEM"
                fGestionAviso = New PREFormAviso.frmGestionAviso(DevolveridTablaSeleccionada, idCfgCampo)
                fGestionAviso.ShowDialog(Me)
        End Select
        ' Runs after either dialog closes, and after any other item, so the panel reflects
        ' changes.
        Avisos()
    End Sub
    Private Sub GV_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GV.FocusedRowChanged
        ' Queries the database on every focus change.
        Avisos()
    End Sub
    Public Overridable Sub GC_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GC.DoubleClick
        Try
        ' Overridable. An empty NombreEnsamblado opens no detail form. If no DtSeguridad row
        ' matches, (0) throws and is caught. Security is checked for "op" & Me.Name, while the
        ' assembly lookup uses NombreForm.
        If DtSeguridad.Select("NombreInterno='op" & Me.NombreForm & "'")(0)("NombreEnsamblado").ToString = "" Then
            Exit Sub     'Si no tengo instalada la DLL asociada, no continua
        End If
        'Aqui compruebo si tiene seguridad(4) para lanzar la creacion del evento que abre el formulario

        If NFGeneral.ComprobarSeguridad(DtSeguridad, "op" & Me.Name) Then
                RaiseEvent Event_Ficha_Abierta()
                ' A call with sender Nothing keeps estadoFicha unchanged. A real double click sets
                ' PMODIFICAR and passes the sender's name, resolved at run time.
                If sender Is Nothing Then
                    CrearFormularioFichaDLL(Me.Name, tipoFormulario)
                Else
                    estadoFicha = "PMODIFICAR"
                    CrearFormularioFichaDLL(sender.name, tipoFormulario)
                End If

        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GC_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub


    ''' <summary>
    ''' Unlike GC_DoubleClick, this skips the NombreEnsamblado check and Event_Ficha_Abierta, and
    ''' leaves estadoFicha as it is.
    ''' </summary>
    Public Overridable Sub MetodoGrid_DoubleClick()
        'Es necesario distinguir el tipo de variable, ya que la llamada  al formulario ficha cambia
        If NFGeneral.ComprobarSeguridad(DtSeguridad, "op" & Me.Name) Then
            Try
                CrearFormularioFichaDLL(Me.Name, tipoFormulario)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "GC_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End Try
        End If
    End Sub
    Private Sub EstilosTStripMItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles EstilosTStripMItem.DropDownItemClicked
        Dim fEstilosGrid As PREHerramientaEstilosGrid.frmEstilosGrid
        Dim NombreOpcionSeleccionada As String
        NombreOpcionSeleccionada = e.ClickedItem.Name.ToUpper
        Select Case NombreOpcionSeleccionada
            Case "RESALTARFILASTSTRIPMITEM" 'Controla el tipo de vista visualizada
                ' Uses the same text-as-state toggle as the view switch: "Resaltar Filas" turns
                ' even-row appearance on, and any other text turns it off.
                If e.ClickedItem.Text = "Resaltar Filas" Then
                    GV.OptionsView.EnableAppearanceEvenRow = True
                    e.ClickedItem.Text = "NO Resaltar Filas"
                Else
                    GV.OptionsView.EnableAppearanceEvenRow = False
                    e.ClickedItem.Text = "Resaltar Filas"
                End If
            Case "CAMBIARAPARIENCIATSTRIPMITEM" 'Abre el formulario de diseño de la tabla
                fEstilosGrid = New PREHerramientaEstilosGrid.frmEstilosGrid(idConsulta, GV, Me.Name, idUsuario)
                fEstilosGrid.StartPosition = FormStartPosition.CenterScreen
                fEstilosGrid.ShowDialog()
            Case "CARGARAPARIENCIATSTRIPMITEM" 'Cargará las apariencias guardadas
                CargarApariencias()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Replaces GV.FormatConditions with one condition for each ConEstilo row of idConsulta. Each
    ''' condition is added to the collection before its properties are set, and there is no Try
    ''' here. A failing row therefore stops the loop, keeps the conditions already added, including
    ''' that partly set one, and passes the exception up to the menu handler.
    ''' </summary>
    Private Sub CargarApariencias()
        Dim DtEstilos As New DataTable
        Dim intFilas As Integer
        Dim CondiciónEstilo As DevExpress.XtraGrid.StyleFormatCondition

        DtEstilos = NGSql.EjecutarSelect("Select * from ConEstilo where idConsulta=" & idConsulta & "", NEGGeneralAdvGrid.Grid.tipoAcceso.datos)

        'Cargo las condiciones existentes en la tabla ConEstilo
        GV.FormatConditions.Clear()
        For intFilas = 0 To DtEstilos.Rows.Count - 1
            'Inserto nuevas condiciones de estilo en la colección
            CondiciónEstilo = New DevExpress.XtraGrid.StyleFormatCondition
            GV.FormatConditions.Add(CondiciónEstilo)


            CondiciónEstilo.Column = GV.Columns(DtEstilos.Rows(intFilas)("NombreColumna").ToString)
            ' The numeric id is cast straight to the condition type, so stored ids must match its
            ' values.
            CondiciónEstilo.Condition = CInt(DtEstilos.Rows(intFilas)("IdCfgTipCondicionEstilo").ToString)
            CondiciónEstilo.Value1 = DtEstilos.Rows(intFilas)("Valor1").ToString
            ' The condition id must be numeric text, and CSng parses in the current culture. An
            ' empty or non-numeric TamañoFuente leaves the appearance's own font unchanged.
            If IsNumeric(DtEstilos.Rows(intFilas)("TamañoFuente")) Then
                CondiciónEstilo.Appearance.Font = New System.Drawing.Font("Tahoma", CSng(DtEstilos.Rows(intFilas)("TamañoFuente").ToString), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
            ' For any other id, Valor2 is ignored even when filled.
            If CDbl(DtEstilos.Rows(intFilas)("IdCfgTipCondicionEstilo").ToString) = 3 Or _
             CDbl(DtEstilos.Rows(intFilas)("IdCfgTipCondicionEstilo").ToString) = 4 Then  'La condicion es Entre o Entre (Excl Valores)
                CondiciónEstilo.Value2 = DtEstilos.Rows(intFilas)("Valor2").ToString
            End If
            'Aplico los campos siguientes si no estan vacios, porque por ejemplo(color estilo=NEGRO)
            If DtEstilos.Rows(intFilas)("ColorFondo").ToString <> "" Then
                ' The colour is stored as integer text, and converting it to Integer happens at
                ' run time. Empty values are skipped so the appearance keeps its own colour.
                CondiciónEstilo.Appearance.BackColor = Color.FromArgb(DtEstilos.Rows(intFilas)("ColorFondo").ToString)
            End If
            If DtEstilos.Rows(intFilas)("ColorFondo2").ToString <> "" Then
                CondiciónEstilo.Appearance.BackColor2 = Color.FromArgb(DtEstilos.Rows(intFilas)("ColorFondo2").ToString)
            End If
            ' The row fills from BackColor to BackColor2, left to right, and ApplyToRow paints the
            ' whole row, not just the column.
            CondiciónEstilo.Appearance.GradientMode = Drawing.Drawing2D.LinearGradientMode.Horizontal
            CondiciónEstilo.ApplyToRow = True
        Next
    End Sub

    '#######################################################################################################################
    '#######################################################################################################################
    '##############[FIN FUNCIONES Y PROCEDIMIENTOS DEL FORMULARIO]##########################################################
    '#######################################################################################################################
    '#######################################################################################################################
End Class
