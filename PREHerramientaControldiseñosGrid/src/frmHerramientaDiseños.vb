' A Windows form that lists, creates, edits, deletes and applies saved layouts of a caller's
' C1TrueDBGrid, kept as rows of the ConDiseño table with the layout stored in a binary Diseño
' column. Which rows are listed, and which are checked for an existing default, depends on
' idConsulta: -1 means by form and case, -2 means by form only, and any other value means by query
' id. Saving and loading both pass through an XML file in RECURSOS\TMP named after idConDiseño. To
' save, the grid writes its layout to that file, the bytes are read back and uploaded. To load,
' the stored bytes are written to the file and the grid reads its layout from it. A new design
' inserts its row at once, and that row is later either updated by btnAceptar or deleted by
' btnCancelar.
Imports System.Drawing.Printing
Imports C1.Win.C1TrueDBGrid
Imports NEGGeneral
Imports CLPTextBox
Imports CLPCheckBox


Public Class frmHerramientaDiseños

    ''' <summary>
    ''' Mode switch read by CargarGrid and ComprobarDiseñosPredefinidos, and it is set only by the
    ''' constructors. It stays -1 unless a query id is passed, and the three-argument constructor
    ''' sets it to -2.
    ''' </summary>
    Private idConsulta As Integer = -1
    ''' <summary>
    ''' Id of the design row every UPDATE, DELETE, SELECT and temp file name targets. It is set
    ''' either from the selected grid row or from the id reserved by TBtnNuevo.
    ''' </summary>
    Private idConDiseño As Integer
    Private idConsultaDiseño As Integer = -1
    Private nombreCasoDiseño As String = ""
    ''' <summary>
    ''' True from TBtnNuevo until btnAceptar or btnCancelar, so that btnCancelar knows it must
    ''' delete the placeholder row.
    ''' </summary>
    Private nuevoDiseño As Boolean
    Private negocioGeneral As New NEGGeneral.General
    Private negocioFichas As New NEGFichas.General

    ''' <summary>
    ''' The caller's grid whose layout is saved and loaded. The parameterless constructor leaves
    ''' this as a freshly created grid.
    ''' </summary>
    Dim Grid As New C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim nombreFormulario As String = ""
    Dim nombreCaso As String = ""
    Dim idUsuario As Integer

    ''' <summary>
    ''' Mirrors chkPredefinida. The UPDATE writes it through CInt, which gives -1 for True and 0 for
    ''' False.
    ''' </summary>
    Dim Predefinida As Boolean
#Region "Metodos Basicos"

    ''' <summary>
    ''' Lists designs belonging to one query id and one user.
    ''' </summary>
    Public Sub New(ByVal pidConsulta As Integer, ByVal pGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal pnombreFormulario As String, ByVal pnombreCaso As String, ByVal pidUsuario As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        idConsulta = pidConsulta
        Grid = pGrid
        nombreFormulario = pnombreFormulario
        nombreCaso = pnombreCaso
        idUsuario = pidUsuario
    End Sub
    ''' <summary>
    ''' Leaves idConsulta at -1, so designs are listed by form name and case.
    ''' </summary>
    Public Sub New(ByVal pGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal pnombreFormulario As String, ByVal pnombreCaso As String, ByVal pidUsuario As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Grid = pGrid
        nombreFormulario = pnombreFormulario
        nombreCaso = pnombreCaso
        idUsuario = pidUsuario
    End Sub
    ''' <summary>
    ''' With no case given, nombreCaso stays empty, so designs created here are saved with an empty
    ''' case.
    ''' </summary>
    Public Sub New(ByVal pGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal pnombreFormulario As String, ByVal pidUsuario As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Grid = pGrid
        nombreFormulario = pnombreFormulario
        idUsuario = pidUsuario
        idConsulta = -2
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Private Sub frmHerramientaDiseños_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarGrid()
    End Sub

    Private Sub TDBGXml_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGXml.RowColChange
        ' With an empty grid the previous selection values are kept.
        If TDBGXml.RowCount > 0 Then
            ' Column positions follow the SELECT order in the CargarDiseños methods: 0
            ' idConDiseño, 1 idConsulta, 2 NombreDiseño, 4 NombreCaso, 5 Predefinida. Selecting a
            ' row keeps its idConsulta and case for saving, while idConsulta stays the value that
            ' CargarGrid and ComprobarDiseñosPredefinidos branch on.
            idConDiseño = CInt(TDBGXml.Columns(0).CellText(TDBGXml.Row))
            idConsultaDiseño = CInt(TDBGXml.Columns(1).CellText(TDBGXml.Row))
            nombreCasoDiseño = TDBGXml.Columns(4).CellText(TDBGXml.Row)
            txtNombreDiseño.Text = TDBGXml.Columns(2).CellText(TDBGXml.Row)
            chkPredefinida.Checked = CBool(TDBGXml.Columns(5).CellText(TDBGXml.Row))
            Predefinida = CBool(TDBGXml.Columns(5).CellText(TDBGXml.Row))
        End If
    End Sub
#End Region 'Metodos Basicos

#Region "Eventos de botones"

    ''' <summary>
    ''' Writes the name, the selected row's query and case, the user and the default flag into the
    ''' row, then stores the current grid layout in the same row. Quotes are doubled so that names
    ''' containing ' stay valid SQL. The row must already exist, having been created by TBtnNuevo or
    ''' selected in the grid.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        negocioFichas.EjecutarSQL(" UPDATE ConDiseño " & _
                              " SET idConsulta=" & idConsultaDiseño & " , NombreDiseño='" & Replace(txtNombreDiseño.Text, "'", "''") & "', " & _
                              "NombreFormulario='" & Replace(nombreFormulario, "'", "''") & "' , NombreCaso ='" & Replace(nombreCasoDiseño, "'", "''") & "',  " & _
                              " idCfgUsuario=" & idUsuario & ",Predefinida=" & CInt(Predefinida) & "  WHERE idConDiseño=" & idConDiseño & " ", NEGGeneral.General.tipoAcceso.SQL)
        GuardarFicheroBDD()
        txtNombreDiseño.CbTipoTexto = TipTexto.sololectura
        LimpiarDirectorioTMP()
        nuevoDiseño = False
        BotonesVisibles(False)
        CargarGrid()
    End Sub

    ''' <summary>
    ''' For a new design, removes the row that TBtnNuevo inserted, then re-reads the selected row so
    ''' the fields point at an existing design again. After an edit, nothing is written to the
    ''' database.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        BotonesVisibles(False)
        txtNombreDiseño.CbTipoTexto = TipTexto.sololectura
        If nuevoDiseño Then
            negocioFichas.EjecutarSQL(" DELETE FROM ConDiseño  WHERE idConDiseño=" & idConDiseño & " ", NEGGeneral.General.tipoAcceso.SQL)
            nuevoDiseño = False
            TDBGXml_RowColChange(TDBGXml, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Reserves the next id and inserts a bare row straight away, so that btnAceptar's UPDATE has a
    ''' target. The list is not reloaded, so the new row only appears after CargarGrid runs.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        BotonesVisibles(True)
        txtNombreDiseño.Text = ""
        chkPredefinida.Checked = False
        txtNombreDiseño.CbTipoTexto = TipTexto.Normal
        idConDiseño = negocioFichas.CalcularIdMaximo("ConDiseño", NEGGeneral.General.tipoAcceso.SQL)
        negocioFichas.insertarId("ConDiseño", idConDiseño)
        idConsultaDiseño = idConsulta
        nombreCasoDiseño = nombreCaso
        nuevoDiseño = True
    End Sub

    ''' <summary>
    ''' Empties the temp directory only after the form has been asked to close.
    ''' </summary>
    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
        LimpiarDirectorioTMP()
    End Sub

    ''' <summary>
    ''' Order matters: LeerFicheroBBDD writes the temp file that CargarDiseñoGrid reads, and only
    ''' then are the temp files deleted.
    ''' </summary>
    Private Sub TBtnCargarDiseño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCargarDiseño.Click
        If TDBGXml.RowCount > 0 Then
            LeerFicheroBBDD()
            CargarDiseñoGrid()

            LimpiarDirectorioTMP()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row last selected through RowColChange, then reloads the list.
    ''' </summary>
    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        If MessageBox.Show("Se va a eliminar permanentemente este diseño, ¿ desea continuar ? ", "Eliminar diseño", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If TDBGXml.RowCount > 0 Then
                negocioFichas.EjecutarSQL(" DELETE FROM Condiseño  WHERE idCondiseño=" & idConDiseño & " ", NEGGeneral.General.tipoAcceso.SQL)
            End If
            CargarGrid()
        End If
    End Sub

    ''' <summary>
    ''' Edits are only written to the database when btnAceptar is pressed.
    ''' </summary>
    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        If TDBGXml.RowCount > 0 Then
            BotonesVisibles(True)
            txtNombreDiseño.CbTipoTexto = TipTexto.Normal
        End If
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        BotonesVisibles(False)
        Me.Close()
    End Sub
#End Region 'Eventos de botones

#Region "Metodos Generales"
    ''' <summary>
    ''' Applies the layout from the temp file named after idConDiseño, so it needs LeerFicheroBBDD
    ''' to have run first with the same id. Errors are shown under the caption "CargarGrid".
    ''' </summary>
    Private Sub CargarDiseñoGrid()
        Dim fs As String
        Try

            Grid.LoadLayout(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & idConDiseño & ".xml")
            ' Each column's FilterText is assigned back to itself, and the grid is refreshed after
            ' every column.
            For C As Integer = 0 To Grid.Columns.Count - 1 Step 1

                If Grid.Columns(C).FilterText <> "" Then
                    fs = Grid.Columns(C).FilterText
                    Grid.Columns(C).FilterText = fs
                Else
                    fs = Grid.Columns(C).FilterText
                    Grid.Columns(C).FilterText = fs
                End If
                Grid.Refresh()
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every file in RECURSOS\TMP, not only the current design's file. A missing directory
    ''' makes GetFiles throw, and that error ends up in the message box.
    ''' </summary>
    Private Sub LimpiarDirectorioTMP()
        Try
            Dim dir As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\")
            Dim fils(), fi As IO.FileInfo
            fils = dir.GetFiles("*.*")
            For Each fi In fils
                My.Computer.FileSystem.DeleteFile(fi.FullName)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarDirectorioTMP", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The grid serialises itself to the temp file, the whole file is read into memory, and the
    ''' stored procedure UploadDiseño receives the bytes together with the row id. For example, a
    ''' 2,048-byte layout file gives a 2,048-byte array.
    ''' </summary>
    Private Sub GuardarFicheroBDD()
        Try
            Dim RutaArchivo As String = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & idConDiseño & ".xml"
            Dim fs As System.IO.FileStream
            Dim b As Byte()
            Grid.SaveLayout(RutaArchivo)
            fs = New System.IO.FileStream(RutaArchivo, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            ' ReDim sets the upper bound, so b holds exactly fs.Length bytes.
            ReDim b(CInt(fs.Length) - 1)
            fs.Read(b, 0, CInt(fs.Length))
            fs.Close()
            fs = Nothing
            negocioFichas.EjecutarProcedimientoAlmacenado("UploadDiseño", b, idConDiseño, NEGGeneral.General.tipoAcceso.SQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFicheroBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the Diseño value from the first returned row and writes it to the temp file. If no row
    ''' matches, Rows(0) throws, and the error is shown instead.
    ''' </summary>
    Private Sub LeerFicheroBBDD()
        Try
            Dim b As Byte() = CType(negocioFichas.EjecutarSelect(" SELECT Diseño  FROM ConDiseño  WHERE idConDiseño=" & idConDiseño & "", NEGGeneral.General.tipoAcceso.SQL).Rows(0).Item("Diseño"), Byte())
            Dim size As Long
            Dim objfilestream As System.IO.FileStream
            Dim alm As String
            ' size is the array length, the size of the file that GuardarFicheroBDD saved.
            size = UBound(b) + 1
            alm = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & idConDiseño & ".xml"
            objfilestream = New System.IO.FileStream(alm, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            objfilestream.Write(b, 0, CInt(size))
            objfilestream.Close()
            objfilestream = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' All three listing queries keep the same column order, which RowColChange and OcultarColumnas
    ''' index by position.
    ''' </summary>
    Private Sub CargarDiseñosTabla()
        negocioFichas.CargarGrid(TDBGXml, "SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso,Predefinida  FROM ConDiseño WHERE (idConsulta= " & idConsulta & " AND   idCfgUsuario=" & idUsuario & ")", NEGGeneral.General.tipoConsulta.Texto, NEGGeneral.General.tipoAcceso.SQL, 0, "", False)
        OcultarColumnas()
    End Sub
    ''' <summary>
    ''' Lists designs for this form and case, without filtering by query id.
    ''' </summary>
    Private Sub CargarDiseñosFicha()
        negocioFichas.CargarGrid(TDBGXml, "SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso, Predefinida FROM ConDiseño WHERE (NombreFormulario= '" & Replace(nombreFormulario, "'", "''") & "' AND  NombreCaso='" & Replace(nombreCaso, "'", "''") & "' AND idCfgUsuario=" & idUsuario & ") ", NEGGeneral.General.tipoConsulta.Texto, NEGGeneral.General.tipoAcceso.SQL, 0, "", False)
        OcultarColumnas()
    End Sub
    ''' <summary>
    ''' Lists every design of the form for this user, whatever its case.
    ''' </summary>
    Private Sub CargarDiseñosEjecutarAccion()
        negocioFichas.CargarGrid(TDBGXml, "SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso, Predefinida FROM ConDiseño WHERE (NombreFormulario= '" & Replace(nombreFormulario, "'", "''") & "' AND  idCfgUsuario=" & idUsuario & ") ", NEGGeneral.General.tipoConsulta.Texto, NEGGeneral.General.tipoAcceso.SQL, 0, "", False)
        OcultarColumnas()
    End Sub
    ''' <summary>
    ''' The accept and cancel buttons and the default checkbox are active only while a design is
    ''' being created or edited.
    ''' </summary>
    Private Sub BotonesVisibles(ByVal pvisibles As Boolean)
        btnAceptar.Visible = pvisibles
        btnCancelar.Visible = pvisibles
        chkPredefinida.Enabled = pvisibles
    End Sub

    ''' <summary>
    ''' Hides the id, query, form and case columns, leaving the name (widened to 350) and
    ''' Predefinida visible.
    ''' </summary>
    Private Sub OcultarColumnas()
        TDBGXml.Splits(0).DisplayColumns(0).Visible = False
        TDBGXml.Splits(0).DisplayColumns(1).Visible = False
        TDBGXml.Splits(0).DisplayColumns(3).Visible = False
        TDBGXml.Splits(0).DisplayColumns(4).Visible = False
        TDBGXml.Splits(0).DisplayColumns(2).Width = 350
    End Sub

    ''' <summary>
    ''' Chooses the listing query from idConsulta, using the same three cases as
    ''' ComprobarDiseñosPredefinidos.
    ''' </summary>
    Private Sub CargarGrid()
        If idConsulta = -1 Then
            CargarDiseñosFicha()
        ElseIf idConsulta = -2 Then
            CargarDiseñosEjecutarAccion()
        Else
            CargarDiseñosTabla()
        End If
    End Sub

    ''' <summary>
    ''' Counts other default designs for the same user within the current mode's scope. If there are
    ''' any, it unticks the box. For example, if design 7 is already the default and design 9 is
    ''' being edited, ticking the box gives a count of 1, so a message is shown and the box is
    ''' cleared.
    ''' </summary>
    Private Sub ComprobarDiseñosPredefinidos()
        Dim sql As String
        Dim Numero As Integer

        If idConsulta = -1 Then
            sql = " SELECT COUNT(*)   FROM  ConDiseño  WHERE  (Predefinida = 1) AND         (idCfgUsuario = " & idUsuario & ") AND         (NombreCaso = '" & Replace(nombreCaso, "'", "''") & "') AND     " & _
                  "(NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
        ElseIf idConsulta = -2 Then
            sql = " SELECT COUNT(*)   FROM  ConDiseño  WHERE  (Predefinida = 1) AND         (idCfgUsuario = " & idUsuario & ") AND     (NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
        Else
            sql = " SELECT COUNT(*)   FROM  ConDiseño  WHERE  (Predefinida = 1) AND         (idCfgUsuario = " & idUsuario & ") AND         (idConsulta = " & idConsulta & ") "
        End If
        ' Excludes the current row, so that its own existing default flag is not counted against
        ' it.
        sql = sql & " AND (idConDiseño <> " & idConDiseño & ") "

        Numero = CInt(negocioFichas.EjecutarSelect(sql, NEGGeneral.General.tipoAcceso.SQL).Rows(0).Item(0))

        If Numero > 0 Then
            MessageBox.Show("Ya tiene un diseño predefinido para esta tabla ", "Diseño predefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            chkPredefinida.Checked = False
        End If

    End Sub

#End Region 'Metodos Generales

    ''' <summary>
    ''' The check runs only when the box becomes ticked, the grid has rows and the name is editable.
    ''' When ComprobarDiseñosPredefinidos clears the box, this handler fires again with False, so
    ''' the check is not repeated.
    ''' </summary>
    Private Sub chkPredefinida_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPredefinida.CheckedChanged
        Predefinida = chkPredefinida.Checked
        If Predefinida And TDBGXml.RowCount > 0 And txtNombreDiseño.CbTipoTexto = TipTexto.Normal Then
            ComprobarDiseñosPredefinidos()
        End If

    End Sub
End Class
