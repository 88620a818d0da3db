' Lists the pivot-grid designs stored in table CfgEstDiseño for one query and one user, and lets
' the user create, rename, mark as default, delete and apply them to a PivotGridControl handed in
' by the caller. Saving writes the pivot layout to an XML file in RECURSOS\TMP named after the
' design id, reads its bytes and uploads them through the stored procedure UploadDiseñoPV. Loading
' does the reverse: it writes the stored bytes to that same file and restores the layout from it.
' The field idCfgEstDiseño is the shared pointer every handler acts on. Grid selection, Nuevo,
' Cancelar and Eliminar set it, and Aceptar, Cancelar, Eliminar and the file routines read it.
Imports NEGGeneralAdvGrid
Imports NEGFichas
Imports NEGGeneral
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPivotGrid


Public Class frmDiseñosEstadistica

    ''' <summary>
    ''' Starts at -1 and is replaced by the constructor; it filters both the listed designs and the
    ''' rows reset when a default is chosen.
    ''' </summary>
    Private idConsulta As Integer = -1
    ''' <summary>
    ''' Id of the design currently acted on; every UPDATE, DELETE and temp file name is built from
    ''' it.
    ''' </summary>
    Private idCfgEstDiseño As Integer
    Dim NEGGeneralGrid As New Grid
    Dim NEGGeneralSQL As New SQL
    Dim NEGGeneralGeneral As New NEGGeneral.General
    Dim NegocioFichas As New NEGFichas.General
    ''' <summary>
    ''' The constructor replaces this instance with the caller's pivot grid, so saved and restored
    ''' layouts affect the caller's control directly.
    ''' </summary>
    Dim GridPV As New PivotGridControl
    ''' <summary>
    ''' Selects which filter ComprobarDiseñosPredefinidos uses when counting existing default
    ''' designs.
    ''' </summary>
    Dim TipoCarga As String
    Dim nombreFormulario As String = ""
    Dim nombreCaso As String = ""
    Dim idUsuario As Integer
    ''' <summary>
    ''' Mirrors chkPredefinida through its CheckedChanged handler and is the value Aceptar writes to
    ''' PREDEFINIDA.
    ''' </summary>
    Dim Predefinida As Boolean
    Dim idCfgTipoDiagrama As Integer
    Dim VerEtiquetas As Boolean
    ''' <summary>
    ''' True while a row reserved by Nuevo has not been confirmed, so Cancelar knows that row must
    ''' be deleted.
    ''' </summary>
    Dim nuevoReservado As Boolean

    ''' <summary>
    ''' Stores the query, target pivot grid, form name, user, diagram type and label flag; Aceptar
    ''' writes all of them into the saved row.
    ''' </summary>
    Sub New(ByVal pidConsulta As Integer, ByVal pGrid As PivotGridControl, _
            ByVal pNombreFormulario As String, ByVal pIdUsuario As Integer, ByVal pidCfgTipoDiagrama As Integer, ByVal pVerEtiquetas As Boolean)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        idConsulta = pidConsulta
        idUsuario = pIdUsuario
        nombreFormulario = pNombreFormulario
        GridPV = pGrid
        nombreFormulario = pNombreFormulario
        idUsuario = pIdUsuario
        VerEtiquetas = pVerEtiquetas
        idCfgTipoDiagrama = pidCfgTipoDiagrama

    End Sub

    Private Sub frmHerramientaDiseños_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarGrid()
    End Sub

    ''' <summary>
    ''' Copies the focused row's id, name and default flag into the fields and controls; the
    ''' row-count guard avoids reading cells from an empty grid.
    ''' </summary>
    Private Sub GridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        If GridControl1.MainView.RowCount > 0 Then
            Me.idCfgEstDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idCfgEstDiseño")
            Me.txtNombreDiseño.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "NombreDiseño")
            ' The value goes through ToString before CBool, so a text "True"/"False" is converted
            ' as well as a boolean.
            Me.chkPredefinida.Checked = CBool(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Predefinida").ToString)
            Me.Predefinida = CBool(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Predefinida").ToString)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click

        ' Clears the default flag on every design of this query and user first, so the update
        ' below leaves this design as the only default among them.
        If Me.chkPredefinida.CheckState = Windows.Forms.CheckState.Checked Then
            NegocioFichas.EjecutarSQL(" UPDATE CfgEstDiseño  SET PREDEFINIDA=0  " & _
                               "WHERE idconsulta=" & idConsulta & " AND idCfgUsuario = " & idUsuario & " ", NEGGeneral.General.tipoAcceso.SQLServer)
        End If

        ' Overwrites every column of the row with this id. A new design works too, because Nuevo
        ' already inserted a row with that id. Single quotes are doubled so names containing them
        ' stay inside the SQL literal.
        NegocioFichas.EjecutarSQL(" UPDATE CfgEstDiseño  SET  " & _
                 "IDCONSULTA=" & idConsulta & _
                 " , " & _
                 " NOMBREDISEÑO='" & Replace(txtNombreDiseño.Text, "'", "''") & "'," & _
                 " NOMBREFORMULARIO='" & Replace(nombreFormulario, "'", "''") & "' , " & _
                 " IDCFGUSUARIO=" & idUsuario & ", " & _
                 " PREDEFINIDA=" & CInt(Me.Predefinida) & ", " & _
                 "  IDCFGESTTIPODIAGRAMA=" & idCfgTipoDiagrama & ", " & _
                 " VERETIQUETAS=" & CInt(VerEtiquetas) & "  " & _
                 " WHERE idCfgEstDiseño=" & Me.idCfgEstDiseño & " ", NEGGeneral.General.tipoAcceso.SQLServer)

        ' Runs after the row update, and the stored procedure targets the same id, so the layout
        ' bytes land on the row just written.
        GuardarFicheroBDD()

        ' Returns the name box to unrestricted input once editing ends.
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.TODO

        LimpiarDirectorioTMP()

        ' Clearing the flag before the reload keeps a later Cancelar from deleting the
        ' now-confirmed row.
        nuevoReservado = False
        BotonesVisibles(False)
        CargarGrid()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        BotonesVisibles(False)
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.TODO
        ' Only a row reserved by Nuevo is removed. Cancelling an edit of an existing design leaves
        ' its row untouched.
        If nuevoReservado Then
            NegocioFichas.EjecutarSQL(" DELETE FROM CfgEstDiseño  WHERE idCfgEstDiseño=" & Me.idCfgEstDiseño & " ", NEGGeneral.General.tipoAcceso.SQLServer)
            nuevoReservado = False
        End If
        ' Re-points the id at the focused row, since Nuevo had moved it to the reserved id.
        If Me.GridView1.RowCount > 0 Then
            Me.idCfgEstDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idCfgEstDiseño")
        End If
    End Sub

    ''' <summary>
    ''' Reserves the next id at once: CalcularIdMaximo computes it and insertarId adds a placeholder
    ''' row, so Aceptar can finish with an UPDATE. The name becomes mandatory while editing.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnNuevo.Click
        BotonesVisibles(True)
        txtNombreDiseño.Text = ""
        Me.chkPredefinida.Checked = False
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.OBLIGATORIO
        Me.idCfgEstDiseño = NegocioFichas.CalcularIdMaximo("CfgEstDiseño", NEGGeneral.General.tipoAcceso.SQLServer)
        NegocioFichas.insertarId("CfgEstDiseño", Me.idCfgEstDiseño)
        nuevoReservado = True
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
        ' Empties the temp directory after the close request.
        LimpiarDirectorioTMP()
    End Sub

    ''' <summary>
    ''' LeerFicheroBBDD creates the temp XML if absent, CargarDiseñoGrid applies it to the caller's
    ''' pivot grid, and the directory is emptied afterwards so later loads fetch fresh data.
    ''' </summary>
    Private Sub TBtnCargarDiseño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCargarDiseño.Click
        If Me.GridView1.RowCount > 0 Then
            LeerFicheroBBDD()
            CargarDiseñoGrid()
            LimpiarDirectorioTMP()
        End If
    End Sub



    ''' <summary>
    ''' After deleting, the list is reloaded and the id moved to whatever row is then focused.
    ''' </summary>
    Private Sub TBtnEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnEliminar.Click
        If MessageBox.Show("Se va a eliminar permanentemente este diseño, ¿ desea continuar ? ", "Eliminar diseño", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If Me.GridView1.RowCount > 0 Then
                NegocioFichas.EjecutarSQL(" DELETE FROM CfgEstDiseño  WHERE idCfgEstDiseño=" & Me.idCfgEstDiseño & " ", NEGGeneral.General.tipoAcceso.SQLServer)
            End If
            CargarGrid()
            If Me.GridView1.RowCount > 0 Then
                Me.idCfgEstDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idCfgEstDiseño")
            End If
        End If
    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnEditar.Click
        If Me.GridView1.RowCount > 0 Then
            BotonesVisibles(True)
            txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.OBLIGATORIO
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving; only btnAceptar persists a design.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnAceptar.Click
        BotonesVisibles(False)
        Me.Close()
    End Sub

    Private Sub CargarDiseñoGrid()
        Try
            ' Restores the full layout from the file written by LeerFicheroBBDD. Errors are shown
            ' as a message, not rethrown.
            GridPV.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & Me.idCfgEstDiseño & ".xml", DevExpress.Utils.OptionsLayoutBase.FullLayout)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Diseño GridPV", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub LimpiarDirectorioTMP()
        Try
            ' Deletes every file in RECURSOS\TMP, not only this design's file.
            Dim di As New IO.DirectoryInfo(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\")
            Dim aryFi As IO.FileInfo() = di.GetFiles("*.*")
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                My.Computer.FileSystem.DeleteFile(fi.FullName)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarDirectorioTMP", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GuardarFicheroBDD()
        Try

            ' For design id 7 the path is the application folder followed by
            ' \RECURSOS\TMP\TMPDiseño_7.xml; LeerFicheroBBDD and CargarDiseñoGrid build the same
            ' name.
            Dim FICHERO As String = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & Me.idCfgEstDiseño & ".xml"
            GridPV.SaveLayoutToXml(FICHERO)

            Dim fs As IO.FileStream
            fs = New IO.FileStream(FICHERO, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            ' A VB array bound is the last index, so a 100-byte file gives a 101-element buffer
            ' whose last byte stays zero, and all 101 bytes are uploaded.
            Dim BinaryData(fs.Length) As Byte
            fs.Read(BinaryData, 0, fs.Length)
            fs.Close()
            fs = Nothing
            NegocioFichas.EjecutarProcedimientoAlmacenado("UploadDiseñoPV", BinaryData, Me.idCfgEstDiseño, NEGGeneral.General.tipoAcceso.SQLServer)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFicheroBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub LeerFicheroBBDD()
        Try
            Dim FICHERO As String = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\" & "TMPDiseño_" & Me.idCfgEstDiseño & ".xml"
            ' The database is queried only when the temp file is missing; an existing file for
            ' this id is reused as is.
            If My.Computer.FileSystem.FileExists(FICHERO) = False Then

                ' Reads DiseñoPV from the first matching row; if no row exists, Rows(0) throws and
                ' the catch below shows the message.
                Dim BinaryData() As Byte = NegocioFichas.EjecutarSelect(" SELECT DiseñoPV  FROM CfgEstDiseño  WHERE idCfgEstDiseño=" & Me.idCfgEstDiseño & "", NEGGeneral.General.tipoAcceso.SQLServer).Rows(0)("DiseñoPV")

                ' UBound is the length minus one, so the 101 stored bytes from the example above
                ' are written back as the original 100.
                Dim sz As Long = UBound(BinaryData)
                Dim outputfile As IO.FileStream
                outputfile = New IO.FileStream(FICHERO, _
                                    IO.FileMode.OpenOrCreate, _
                                    IO.FileAccess.Write)
                outputfile.Write(BinaryData, 0, sz)
                outputfile.Close()
                outputfile = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form between edit mode (confirm buttons and default checkbox active) and browse
    ''' mode.
    ''' </summary>
    Private Sub BotonesVisibles(ByVal pvisibles As Boolean)
        btnAceptar.Visible = pvisibles
        btnCancelar.Visible = pvisibles
        Me.chkPredefinida.Enabled = pvisibles
    End Sub

    Private Sub OcultarColumnas()
        ' Positions follow the SELECT in CargarGrid: 0 idCfgEstDiseño, 1 idConsulta, 2
        ' NombreDiseño, 3 NombreFormulario, 4 Predefinida. Reordering that query changes which
        ' columns are hidden.
        GridView1.Columns(0).Visible = False
        GridView1.Columns(1).Visible = False
        GridView1.Columns(3).Visible = False
        GridView1.Columns(2).Width = 250
        GridView1.OptionsView.ColumnAutoWidth = True
    End Sub

    Private Sub CargarGrid()
        ' Lists only designs belonging to this query and this user.
        GridControl1.DataSource = NEGGeneralSQL.EjecutarSelect("SELECT      " & _
                                                       vbTab & "idCfgEstDiseño, " & _
                                                       "   idConsulta, " & _
                                                       vbTab & "NombreDiseño, " & _
                                                       " " & vbTab & "NombreFormulario, " & _
                                                       " " & vbTab & "Predefinida" & _
                                                       " FROM    CfgEstDiseño  " & _
                                                       "WHERE (idConsulta= " & idConsulta & " AND   idCfgUsuario=" & idUsuario & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer)
        OcultarColumnas()
    End Sub
    Private Sub ComprobarDiseñosPredefinidos()
        Dim SQL As String = ""
        ' "Ficha" filters by case and form name, "Tabla" by query and "EA" by form name, all for
        ' the current user.
        Select Case TipoCarga
            Case "Ficha"
                SQL = " SELECT COUNT(*)   FROM  CfgEstDiseño  WHERE (Predefinida = 1)  " & _
                         "AND   (idCfgUsuario = " & idUsuario & ")  AND   (NombreCaso = '" & Replace(nombreCaso, "'", "''") & "')  " & _
                         " AND   (NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
            Case "Tabla"
                SQL = " SELECT COUNT(*)   FROM  CfgEstDiseño  WHERE  (Predefinida = 1)   " & _
                         " AND    (idCfgUsuario = " & idUsuario & ")   " & _
                         " AND    (idConsulta = " & idConsulta & ") "
            Case "EA"
                SQL = " SELECT COUNT(*)   FROM  CfgEstDiseño  WHERE  (Predefinida = 1)   " & _
                          " AND    (idCfgUsuario = " & idUsuario & ")   " & _
                          " AND    (NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
            Case "NoValido"
                SQL = ""
        End Select

        ' The COUNT(*) result is the single cell of the first row.
        Dim idPredefinido As Integer = NEGGeneralSQL.EjecutarSelect(SQL, NEGGeneralAdvGrid.Grid.tipoAcceso.SQLServer).Rows(0)(0)

        ' When a default already exists, the checkbox is unchecked, which also resets Predefinida
        ' through the CheckedChanged handler.
        If idPredefinido > 0 Then
            MessageBox.Show("Ya tiene un diseño predefinido para esta tabla ", "Diseño predefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.chkPredefinida.Checked = False

        End If
    End Sub


    Private Sub chkPredefinida_CheckedChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles chkPredefinida.CheckedChanged
        Predefinida = chkPredefinida.Checked
    End Sub
End Class
