' Manages Word templates for documents: the upper grid lists rows of Plantilla with their linked
' query, and the lower grid shows every security group and whether it may use the selected
' template. The fields idPlantilla, idConsulta and Editar carry the selection between handlers.
' The usual order is Nuevo or Editar, then Aceptar, which writes the row and opens Word on
' TMP_<idPlantilla>.dot, then Guardar servidor, which uploads that file as the template's blob.
' Cancelling or closing empties the TMP folder, which drops any edits not yet uploaded; the row
' written at Aceptar stays.
Imports HerramientaBuscar = PREHerramientaBuscar

Public Class FRMPlantillas

    Dim NegGeneral As New NEGGeneral.General
    Dim NegFichas As New NEGFichas.General
    Dim idUsuarioActual As Integer

    Dim idPlantilla As Integer
    ''' <summary>
    ''' -2 is the value a new template starts with until a query is chosen; CajasVisibles sets it
    ''' back to -2 for each new one.
    ''' </summary>
    Dim idConsulta As Integer = -2
    Dim NombrePlantilla As String
    Dim oWord As Word.Application
    ''' <summary>
    ''' False makes Aceptar insert a row and open the base .dot; True makes it update the selected
    ''' row and open the stored blob.
    ''' </summary>
    Dim Editar As Boolean = False


    Public Sub New(ByVal PIdUsuarioActual As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        idUsuarioActual = PIdUsuarioActual
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub FRMPlantillas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarGridPlantillas()
        CargarGridGrupos()
    End Sub

    ''' <summary>
    ''' Column indexes follow the SELECT order in CargarGridPlantillas: 0 idPlantilla, 1 Referencia,
    ''' 2 Nombre, 3 NombreConsulta, 4 idConsulta. Changing that query's column order breaks these
    ''' reads.
    ''' </summary>
    Private Sub TDBGPlantillas_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGPlantillas.RowColChange

        If TDBGPlantillas.RowCount > 0 Then
            idPlantilla = TDBGPlantillas.Columns(0).CellText(TDBGPlantillas.Row)
            NombrePlantilla = TDBGPlantillas.Columns(2).CellText(TDBGPlantillas.Row)
            idConsulta = TDBGPlantillas.Columns(4).CellText(TDBGPlantillas.Row)
            txtNombrePlantilla.Text = NombrePlantilla
            txtReferencia.Text = TDBGPlantillas.Columns(1).CellText(TDBGPlantillas.Row)
            consulta_1.Text = TDBGPlantillas.Columns(3).CellText(TDBGPlantillas.Row)

            ' Reloaded so the group grid shows the permissions of the template just selected.
            CargarGridGrupos()
        End If

        ' Leaving a row always closes the accept/cancel step, even when the grid is empty.
        btnAceptar.Visible = False
        btnCancelar.Visible = False
        BtnBuscarConsulta_Consulta.Enabled = False
    End Sub

    Private Sub TDBGGrupos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGGrupos.DoubleClick
        Try
            Dim ColumnaActual As Integer = Me.TDBGGrupos.Col
            Dim CeldaActual As Integer

            If Me.TDBGGrupos.Columns(Me.TDBGGrupos.Col).CellValue(Me.TDBGGrupos.Row).ToString = "0" Then
                CeldaActual = 1
            Else
                CeldaActual = 0

            End If

            ' Column 0 is idPlanGrupo. Groups already linked to the template carry their real id,
            ' which is never negative; unlinked ones carry -1 from the second half of the UNION. A
            ' double click therefore removes a link or adds one.
            If CType(TDBGGrupos.Columns(0).CellText(TDBGGrupos.Row), Double) >= 0 Then

                ActualizarSeguridad(TDBGGrupos.Columns(0).CellText(TDBGGrupos.Row).ToString)

            Else

                InsertarSeguridad(CType(TDBGGrupos.Columns("IDGrupo").CellText(TDBGGrupos.Row).ToString, Integer))

            End If

            ' The grid is sorted by group name, so after the reload the toggled group sits at the
            ' same position. For example, an unlinked group at row 5 shows Permiso 0; after the
            ' insert it is still at row 5, now with Permiso 1.
            Dim FilaPosicion As Integer = TDBGGrupos.Bookmark
            CargarGridGrupos()
            TDBGGrupos.Bookmark = FilaPosicion


        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGPermisos_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        ' Disabling the template grid keeps idPlantilla fixed while editing, because the SQL and
        ' the TMP file name both use it.
        DesactivarBotones(True)
        Editar = True
        ' Marks the fields required without clearing them, so the values of the selected row are
        ' what gets edited.
        CajasVisibles(False, False)

        btnAceptar.Visible = True
        btnCancelar.Visible = True
        BtnBuscarConsulta_Consulta.Enabled = True

    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Dim dt_resultado As New DataTable

        dt_resultado = NegFichas.EjecutarSelect("SELECT COUNT(*) FROM DOCUMENTO WHERE IDPLANTILLA=" & idPlantilla & "", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
        ' A template still used by documents cannot be deleted. With 3 documents the warning
        ' reports 3 and nothing is removed.
        If dt_resultado.Rows(0).Item(0) > 0 Then
            MessageBox.Show("Esta plantilla tiene " & dt_resultado.Rows(0).Item(0) & " documentos asociados. " & vbCrLf & "Elimine primero todos los documentos creados con esta plantilla para poder continuar", "Eliminar plantilla", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If MessageBox.Show("¿Esta seguro que desa eliminar la plantilla seleccionada? ", "Eliminar Plantilla", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                EliminarTablaPlantilla()
                CargarGridPlantillas()
            End If
        End If

    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        DesactivarBotones(True)
        Editar = False
        ' Clears the fields and the query, and shows accept, cancel and search for a blank
        ' template.
        CajasVisibles(False, True)
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        'Ventana abierta
        NegFichas.EliminarVentanaAbierta("op" & Me.Name.ToString, idUsuarioActual, False)
        ' Close does not end this handler, so the TMP folder is still emptied after the form
        ' closes.
        Me.Close()
        LimpiarDirectorioTMP()
    End Sub

    Private Sub TbtnGuardarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnGuardarServidor.Click
        ' Uploads the file Word edited, then returns the toolbar to browse mode.
        GuardarFicheroBDD()
        DesactivarBotones(False)
    End Sub

    Private Sub TBtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCancelar.Click
        DesactivarBotones(False)
        ' Only the TMP file is discarded; the insert or update done at Aceptar is not undone.
        LimpiarDirectorioTMP()
    End Sub


#Region "Procedimientos"
    Private Sub AbrirPlantillaWord()
        Dim RutaTMP As String
        Dim RutaPlantilla As String
        Try

            oWord = New Word.Application

            If Editar = False Then
                RutaPlantilla = My.Application.Info.DirectoryPath.ToString() & "\RECURSOS\DOT\PCobaltoWord.dot"
            Else

                ' Returns the TMP path with the stored blob written to it, or the base template's
                ' path when there is no blob.
                RutaPlantilla = LeerFicheroBBDD()
            End If

            ' A new template starts from the base .dot file in RECURSOS\DOT. An edit opens the
            ' copy of the stored blob that LeerFicheroBBDD wrote, or the base file while none is stored.
            oWord.Documents.Add(RutaPlantilla, True, 0)
            ' Hands the chosen query id and the data database's connection values to the
            ' document's ConsultaSel member.
            oWord.ActiveDocument.ConsultaSel(idConsulta, NegFichas.DevolverUsuario, NegFichas.DevolverPass, NegFichas.DevolverBBDDDatos, NegFichas.DevolverServidor)
            RutaTMP = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMP_" & idPlantilla & ".dot"
            ' Saving under TMP_<idPlantilla>.dot makes that the document's path, so later saves in
            ' Word land in the file GuardarFicheroBDD uploads.
            oWord.ActiveDocument.SaveAs(RutaTMP)
            oWord.ActiveDocument.Saved = True
            oWord.WindowState = Word.WdWindowState.wdWindowStateMaximize ''<<<Maximazar ventana 
            oWord.Visible = True
            oWord.Activate()
            ' Only this reference is dropped; the Word window stays open for the user to work in.
            oWord = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EditarPlantilla", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try


    End Sub

    Private Sub InsertarTablaPlantilla()
        Try

            ' The new id is kept in the field so that AbrirPlantillaWord and a later upload use
            ' the row just created.
            idPlantilla = NegFichas.CalcularIdMaximo("Plantilla", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
            ' Single quotes in the text are doubled to stay valid inside the SQL literals. The
            ' Plantilla blob starts NULL and is filled only by GuardarFicheroBDD.
            NegFichas.EjecutarSQL("INSERT INTO Plantilla ([idPlantilla], [idUsuario], [Referencia], [Nombre], [idConsulta], [Plantilla]) " & _
            " VALUES (  " & _
            idPlantilla & " ,  " & _
            idUsuarioActual & " ,  " & _
            "'" & txtReferencia.Text.Replace("'", "''") & "',  " & _
            "'" & txtNombrePlantilla.Text.Replace("'", "''") & "',  " & _
            idConsulta & ", " & _
            "NULL" & ")", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarTablaPlantilla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ModificarTablaPlantilla()
        Try
            ' Only the descriptive columns and the query change; the stored Word file stays as it
            ' was until the next upload.
            NegFichas.EjecutarSQL(" UPDATE Plantilla " & _
                                " SET  " & _
                                "Referencia='" & txtReferencia.Text.Replace("'", "''") & "', " & _
                                "      Nombre='" & txtNombrePlantilla.Text.Replace("'", "''") & "', " & _
                                "      idConsulta=" & idConsulta & _
                                " WHERE idPlantilla=" & idPlantilla & " ", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Modificar Plantilla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EliminarTablaPlantilla()
        NegFichas.EjecutarSQL("DELETE FROM PLANTILLA WHERE IDPLANTILLA=" & idPlantilla & "", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
        ' Its groups go too: the next template takes its id.
        Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
        Conexion.AgregarParametro("idPlantilla", idPlantilla)
        Conexion.EjecutarSQL("DELETE FROM PlanGrupo WHERE idPlantilla=@idPlantilla", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
    End Sub


    Private Sub CargarGridPlantillas()
        Try
            ' The LEFT OUTER JOIN keeps templates with no matching query; their NombreConsulta
            ' comes back null.
            Me.TDBGPlantillas.DataSource = Me.NegFichas.EjecutarSelect("SELECT idPlantilla, Referencia, Nombre " & _
                                                                   ",consulta.NombreConsulta, plantilla.idConsulta" & _
                                                                 " FROM   Plantilla LEFT OUTER JOIN" & _
                                                                        "         Consulta ON Plantilla.idConsulta = Consulta.idConsulta" _
                                                                    , Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)

            ' The id columns and the query name stay hidden but remain readable by index in
            ' RowColChange.
            TDBGPlantillas.Splits(0).DisplayColumns(0).Visible = False
            TDBGPlantillas.Splits(0).DisplayColumns(4).Visible = False
            TDBGPlantillas.Splits(0).DisplayColumns(3).Visible = False

            ' Editing needs a selected row, so the button is enabled only when the grid has rows.
            If TDBGPlantillas.RowCount > 0 Then
                TBtnEditar.Enabled = True
            Else
                TBtnEditar.Enabled = False
            End If

            TDBGPlantillas.Splits(0).DisplayColumns(2).Width = 250

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGridPlantillas", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub CargarGridGrupos()
        Try
            ' The first half lists groups linked to the template with Permiso 1; the second lists
            ' every other group from the security database with ids of -1 and Permiso 0. Each
            ' group therefore shows up exactly once. The security database name is put into the
            ' SQL as a three-part name.
            Me.TDBGGrupos.DataSource = Me.NegFichas.EjecutarSelect("SELECT      	PlanGrupo.idPlanGrupo, " & _
                                                                        " 	PlanGrupo.idPlantilla, " & _
                                                                        "	PlanGrupo.idCfgGrupo as IDGrupo, " & _
                                                                        "	1 AS Permiso,  " & _
                                                                        "	" & NegFichas.DevolverBBDDSeguridad() & ".DBO.CFGGRUPO.Nombre AS Grupo" & _
                                                                    " FROM    PlanGrupo INNER JOIN" & _
                                                                        "         " & NegFichas.DevolverBBDDSeguridad() & ".DBO.CFGGRUPO ON PlanGrupo.idCfgGrupo = " & NegFichas.DevolverBBDDSeguridad() & ".DBO.CFGGRUPO.idCfgGrupo" & _
                                                                    " WHERE   (PlanGrupo.idPlantilla = " & idPlantilla & ")" & _
                                                                    " UNION ALL " & _
                                                                    "SELECT  " & _
                                                                    "	-1 as idPlanGrupo, " & _
                                                                    " 	-1 as idPlantilla, " & _
                                                                    "	idCfgGrupo, " & _
                                                                    "	0 as Permiso, " & _
                                                                    "	Nombre FROM " & NegFichas.DevolverBBDDSeguridad() & ".DBO.CFGGRUPO WHERE IDCFGGRUPO NOT IN " & _
                                                                    " 	(" & _
                                                                        " 	SELECT     " & _
                                                                        " 		PlanGrupo.IDCFGGRUPO" & _
                                                                        " 	FROM    PlanGrupo" & _
                                                                        " 	WHERE   (PlanGrupo.idPlantilla = " & idPlantilla & ")" & _
                                                                    " 	) ORDER BY NOMBRE ASC " _
                                                                    , Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)


            ' Hides idPlanGrupo, idPlantilla and IDGrupo; the double-click handler still reads
            ' them.
            TDBGGrupos.Splits(0).DisplayColumns(0).Visible = False
            TDBGGrupos.Splits(0).DisplayColumns(1).Visible = False
            TDBGGrupos.Splits(0).DisplayColumns(2).Visible = False


            With Me.TDBGGrupos
                .Columns("Permiso").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal

                .Splits(0).DisplayColumns("Permiso").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns("Permiso").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Columns("Permiso").ValueItems.AnnotatePicture = False

                ' Translate shows the 0 and 1 of Permiso as the no-permission and permission icons
                ' loaded from RECURSOS\IMG.
                .Columns("Permiso").ValueItems.Translate = True
                .Columns("Permiso").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath.ToString() & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Permiso").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath.ToString() & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Permiso").ValueItems.CycleOnClick = True
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGridGrupos", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Writes the stored blob to TMP_&lt;idPlantilla&gt;.dot and returns that path; with no blob stored, it
    ''' returns the base template's path. The TMP path and file name must match the ones in
    ''' AbrirPlantillaWord and GuardarFicheroBDD, because all three share the same temporary file.
    ''' </summary>
    Private Function LeerFicheroBBDD() As String
        Try


            Dim fichero() As Byte
            ' Row 0 is read directly, so the selected idPlantilla must exist in Plantilla.
            Dim dato As Object = NegFichas.EjecutarSelect(" SELECT Plantilla  FROM PLANTILLA  WHERE idPlantilla=" & idPlantilla & "", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos).Rows.Item(0).Item("Plantilla")
            ' A template whose Word file was never uploaded opens the base template, as a new one does.
            If IsDBNull(dato) Then Return My.Application.Info.DirectoryPath.ToString() & "\RECURSOS\DOT\PCobaltoWord.dot"
            fichero = dato

            Dim lTamanyo As Long
            ' UBound is the last index, one less than the array length, so the write leaves out
            ' the final element. GuardarFicheroBDD sizes its array one past the file length: a
            ' 1000-byte file is sent as 1001 bytes, and this writes back the first 1000.
            lTamanyo = UBound(fichero)
            Dim strPath As String
            Dim fs As IO.FileStream
            strPath = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMP_" & idPlantilla & ".dot"
            fs = New IO.FileStream(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            fs.Write(fichero, 0, lTamanyo)
            fs.Close()
            fs = Nothing

            Return strPath
        Catch ex As Exception
            ' After an error the function ends without a Return, so the caller receives Nothing.
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    Private Sub GuardarFicheroBDD()
        Try
            Dim strPath As String
            Dim fs As IO.FileStream
            Dim fichero() As Byte
            strPath = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMP_" & idPlantilla & ".dot"
            ' OpenOrCreate creates an empty file if Word never saved one; the array then has a
            ' single element.
            fs = New IO.FileStream(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            ' ReDim takes an upper bound, so the array is one byte longer than the file, and the
            ' last byte stays zero.
            ReDim fichero(fs.Length)
            fs.Read(fichero, 0, fs.Length)
            fs.Close()
            fs = Nothing
            NegFichas.EjecutarProcedimientoAlmacenadoWord("UploadPlantilla", fichero, idPlantilla, Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
            ' The temp copy is sent to the Recycle Bin once uploaded. The grid reload that follows
            ' refreshes the list.
            My.Computer.FileSystem.DeleteFile(strPath, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            CargarGridPlantillas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFicheroBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try

            Dim oBuscador As HerramientaBuscar.FRMBuscar

            ' The search form is built only when the clicked button sits on a tab page, and it is
            ' given the JTab control and the "consulta" prefix.
            If (TypeOf (boton.Parent) Is Janus.Windows.UI.Tab.UITabPage) Then
                oBuscador = New HerramientaBuscar.FRMBuscar(nombretabla, JTab, "consulta", idUsuarioActual, 0, Nothing)
            Else
                oBuscador = Nothing
            End If
            NegGeneral.AbrirVentana(oBuscador, Me, Global.NEGGeneral.General.tipoFormulario.VentanaEmergente)

            ' Once AbrirVentana returns, the chosen query id is read back from consulta_0, so the
            ' next Aceptar stores it.
            idConsulta = consulta_0.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub



    Private Sub LimpiarDirectorioTMP()
        Dim dir As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\")
        Dim fic As System.IO.FileInfo() = dir.GetFiles("*.*")
        Dim f As System.IO.FileInfo

        Try
            ' Any exception ends the loop silently, so one file that cannot be deleted leaves the
            ' ones after it in place.
            For Each f In fic
                My.Computer.FileSystem.DeleteFile(f.FullName)
            Next
        Catch Ex As Exception
        End Try
    End Sub


    Private Sub ProcedimientobtnAceptar()
        ' Both name and reference are required. If either is empty, nothing is written and Word is
        ' not opened.
        If txtNombrePlantilla.Text <> "" And txtReferencia.Text <> "" Then
            If Editar = False Then
                InsertarTablaPlantilla()
            Else
                ModificarTablaPlantilla()
            End If
            AbrirPlantillaWord()
        Else
            MessageBox.Show("Debe seleccionar el nombre y la referencia de la plantilla", "Nueva plantilla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Runs on both paths. After a failed check, btnAceptar_Click still hides accept and
        ' cancel, and the toolbar stays in edit mode until Cancelar or Guardar is pressed.
        CajasVisibles(True, False)
    End Sub

    ''' <summary>
    ''' pSoloLectura switches the two text boxes between normal and required text. pNuevo also
    ''' clears the fields and the chosen query and shows the accept, cancel and search controls.
    ''' </summary>
    Private Sub CajasVisibles(ByVal pSoloLectura As Boolean, ByVal pNuevo As Boolean)
        If pSoloLectura = True Then
            txtReferencia.CbTipoTexto = CLPTextBox.TipTexto.NormalText
            txtNombrePlantilla.CbTipoTexto = CLPTextBox.TipTexto.NormalText
        Else
            txtReferencia.CbTipoTexto = CLPTextBox.TipTexto.Obligatorio
            txtNombrePlantilla.CbTipoTexto = CLPTextBox.TipTexto.Obligatorio
        End If

        If pNuevo = True Then
            txtReferencia.Text = ""
            txtNombrePlantilla.Text = ""
            consulta_1.Text = ""
            ' A new template starts with no chosen query, matching the field's initial -2.
            idConsulta = -2
            btnAceptar.Visible = True
            btnCancelar.Visible = True
            BtnBuscarConsulta_Consulta.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' True puts the toolbar in edit mode: only save and cancel work, and the template grid is
    ''' locked. False restores browsing.
    ''' </summary>
    Private Sub DesactivarBotones(ByVal ActivarGuardarServidor As Boolean)
        If ActivarGuardarServidor = True Then
            TBtnCerrar.Enabled = False
            TBtnEditar.Enabled = False
            TBtnEliminar.Enabled = False
            TBtnNuevo.Enabled = False

            TbtnGuardarServidor.Enabled = True
            TBtnCancelar.Enabled = True
            TbtnCrearDocumento.Enabled = False

            TDBGPlantillas.Enabled = False
        Else
            TBtnCerrar.Enabled = True
            TBtnEditar.Enabled = True
            TBtnEliminar.Enabled = True
            TBtnNuevo.Enabled = True

            TbtnGuardarServidor.Enabled = False
            TBtnCancelar.Enabled = False
            TbtnCrearDocumento.Enabled = True

            TDBGPlantillas.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Despite the name, this removes a group's permission by deleting its PlanGrupo row; Filtro is
    ''' the idPlanGrupo as text.
    ''' </summary>
    Private Sub ActualizarSeguridad(ByVal Filtro As String)
        Dim SQL As String
        SQL = "DELETE FROM PlanGrupo  "
        SQL += "WHERE idPlanGrupo =" & Filtro
        NegFichas.EjecutarSQL(SQL, Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
    End Sub

    ''' <summary>
    ''' Links group IDCampo to the current template under a new idPlanGrupo from CalcularIdMaximo.
    ''' </summary>
    Private Sub InsertarSeguridad(ByVal IDCampo As Integer)
        Dim SQL As String
        SQL = "INSERT INTO PlanGrupo ( [idPlanGrupo],  [idPlantilla],  [idCfgGrupo])"
        SQL += "VALUES ( "
        SQL += " " & NegFichas.CalcularIdMaximo("PlanGrupo", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos) & " ,   "
        SQL += " " & idPlantilla & " ,  "
        SQL += " " & IDCampo & " )"
        NegFichas.EjecutarSQL(SQL, Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
    End Sub

#End Region

#Region "Llamadas entre formularios"

    Private Sub BtnBuscarConsulta_Consulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarConsulta_Consulta.Click

        ' sender is passed on as the button because LanzarVentanaBusqueda checks its parent to
        ' decide whether to open the search.
        LanzarVentanaBusqueda("consulta", sender)

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The accept controls are hidden whether or not the save passed its check.
        ProcedimientobtnAceptar()
        btnAceptar.Visible = False
        btnCancelar.Visible = False
        BtnBuscarConsulta_Consulta.Enabled = False
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Leaves the database and the TMP folder untouched; only the form goes back to browse
        ' mode.
        CajasVisibles(True, False)
        btnAceptar.Visible = False
        btnCancelar.Visible = False
        BtnBuscarConsulta_Consulta.Enabled = False
        DesactivarBotones(False)

    End Sub

    ''' <summary>
    ''' Opens the documents window with the selected template chosen.
    ''' </summary>
    Private Sub TbtnCrearDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnCrearDocumento.Click
        NegGeneral.AbrirVentana(New FRMDocumento(idUsuarioActual, idPlantilla), Me, Global.NEGGeneral.General.tipoFormulario.VentanaEmergente)
    End Sub

    Private Sub btnNuevaRela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves the current template, then clears the form for another new one.
        ProcedimientobtnAceptar()
        Editar = False
        CajasVisibles(False, True)
    End Sub

#End Region

#Region "Otros Eventos"
    Private Sub TDBGPlantillas_AfterFilter(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FilterEventArgs) Handles TDBGPlantillas.AfterFilter
        Try
            ' Moving away and back forces a row change, so RowColChange loads the fields from the
            ' first row the filter leaves, even when that row was already current.
            TDBGPlantillas.MoveNext()
            TDBGPlantillas.MoveFirst()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGPlantillas_AfterFilter", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region


End Class
