' Manages saved layouts of an external DevExpress grid, stored per user as bytes in the ConDiseño
' table and listed in GridControl1. The constructor used sets TipoCarga, which decides how
' CargarGrid and ComprobarDiseñosPredefinidos filter rows: by query id ("Tabla"), by form and case
' name ("Ficha"), by form name only ("EA"), or not at all ("NoValido"). Saving goes grid layout →
' temporary XML file → byte array → UploadDiseño procedure. Loading goes database bytes →
' temporary file → RestoreLayoutFromXml, and the temporary folder is emptied after each round
' trip. A new entry reserves its row id first, so accepting only runs an UPDATE and cancelling
' deletes the reserved row.
Imports DevExpress.Utils
Imports System.IO
Public Class frmHerramientaDiseños
    ''' <summary>
    ''' Stays -1 unless the "Tabla" constructor sets it, and is -2 in "EA" mode; btnAceptar writes
    ''' whichever value it holds into IDCONSULTA.
    ''' </summary>
    Private idConsulta As Integer = -1
    ''' <summary>
    ''' Id of the design being acted on. It names the temporary file TMPDiseño_&lt;id&gt;.xml and is
    ''' the WHERE key of every update, delete and select on a single design.
    ''' </summary>
    Private idConDiseño As Integer
    ''' <summary>
    ''' True from TBtnNuevo until accept or cancel, so that cancel knows a reserved row must be
    ''' deleted.
    ''' </summary>
    Private nuevoReservado As Boolean
    Private NEGGeneralGrid As New NEGGeneralAdvGrid.Grid
    Private NEGGeneralSQL As New NEGGeneralAdvGrid.SQL
    Private NEGGeneralGeneral As New NEGGeneral.General
    Private NegocioFichas As New NEGFichas.General
    ''' <summary>
    ''' Grid whose layout is saved and restored, supplied by the caller; it is separate from
    ''' GridControl1, which only lists the designs.
    ''' </summary>
    Private Grid As New DevExpress.XtraGrid.GridControl
    Private TipoCarga As String
    Private nombreFormulario As String = ""
    Private nombreCaso As String = ""
    Private idUsuario As Integer
    Private Predefinida As Boolean

    Public Sub New(ByVal pidConsulta As Integer, ByVal pGrid As DevExpress.XtraGrid.GridControl, ByVal pnombreFormulario As String, ByVal pnombreCaso As String, ByVal pidUsuario As Integer)
        InitializeComponent()

        idConsulta = pidConsulta
        Grid = pGrid
        nombreFormulario = pnombreFormulario
        nombreCaso = pnombreCaso
        idUsuario = pidUsuario
        TipoCarga = "Tabla"
    End Sub
    Public Sub New(ByVal pGrid As DevExpress.XtraGrid.GridControl, ByVal pnombreFormulario As String, ByVal pnombreCaso As String, ByVal pidUsuario As Integer)
        InitializeComponent()
        Grid = pGrid

        nombreFormulario = pnombreFormulario
        nombreCaso = pnombreCaso
        idUsuario = pidUsuario
        TipoCarga = "Ficha"
    End Sub
    Public Sub New(ByVal pGrid As DevExpress.XtraGrid.GridControl, ByVal pnombreFormulario As String, ByVal pidUsuario As Integer)
        InitializeComponent()
        Grid = pGrid

        nombreFormulario = pnombreFormulario
        idUsuario = pidUsuario
        ' The value -2 stops btnAceptar from resetting other predefined flags, and it is stored as
        ' the design's idConsulta.
        idConsulta = -2

        TipoCarga = "EA"
    End Sub
    Public Sub New()
        InitializeComponent()
        ' CargarGrid has no branch for "NoValido", so the design list stays empty.
        TipoCarga = "NoValido"
    End Sub

    Private Sub frmHerramientaDiseños_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarGrid()
    End Sub

#Region "Controles"

    Private Sub GridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        ' Negative handles mean no data row is focused, so there is nothing to copy into the
        ' editing fields.
        If GridView1.FocusedRowHandle < 0 Then Exit Sub
        If GridControl1.MainView.RowCount > 0 Then
            idConDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idConDiseño")
            txtNombreDiseño.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "NombreDiseño")
            ' Setting Checked raises CheckedChanged, which already updates Predefinida; the next
            ' line sets it again from the cell's "True"/"False" text, converted to Boolean.
            chkPredefinida.Checked = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Predefinida").ToString

            Predefinida = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Predefinida").ToString


        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Only "Tabla" mode with a positive query id clears this user's other predefined flags for
        ' the query. "Ficha" (-1) and "EA" (-2) skip the reset.
        If chkPredefinida.Checked And idConsulta > 0 Then
            NegocioFichas.EjecutarSQL(" UPDATE CONDISEÑO  SET PREDEFINIDA=0 " & _
                                      " WHERE idconsulta=" & idConsulta & " AND idCfgUsuario=" & idUsuario & " ", 0)
        End If

        ' Quotes are doubled so names containing apostrophes stay valid SQL literals, e.g. O'Neil
        ' becomes O''Neil. Because this is an UPDATE, the row must already exist, either reserved
        ' by TBtnNuevo or chosen in the list.
        NegocioFichas.EjecutarSQL(" UPDATE CONDISEÑO  SET " & _
                                  " IDCONSULTA=" & idConsulta & " , " & _
                                  " NOMBREDISEÑO='" & Replace(txtNombreDiseño.Text, "'", "''") & "', NOMBREFORMULARIO='" & Replace(nombreFormulario, "'", "''") & "' , " & _
                                  " NOMBRECASO ='" & Replace(nombreCaso, "'", "''") & "', " & _
                                  " IDCFGUSUARIO=" & idUsuario & ", " & _
                                  " PREDEFINIDA=" & CInt(Predefinida) & "  WHERE IDCONDISEÑO=" & idConDiseño & " ", 0)

        ' The layout is uploaded before the temporary folder is emptied, because GuardarFicheroBDD
        ' reads the file it writes there; the list is then reloaded to show the new name and flag.
        GuardarFicheroBDD()
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.normal
        LimpiarDirectorioTMP()
        nuevoReservado = False
        BotonesVisibles(False)
        CargarGrid()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        BotonesVisibles(False)
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.normal
        If nuevoReservado Then
            ' Removes the row reserved by TBtnNuevo so that a cancelled creation leaves no empty
            ' design behind.
            NegocioFichas.EjecutarSQL(" DELETE FROM Condiseño  WHERE idCondiseño=" & idConDiseño & " ", 0)
            nuevoReservado = False
        End If
        ' TBtnNuevo overwrote idConDiseño with the reserved id, so it is pointed back at the
        ' focused row.
        If GridView1.FocusedRowHandle >= 0 AndAlso GridView1.RowCount > 0 Then idConDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idConDiseño")
    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        BotonesVisibles(True)
        txtNombreDiseño.Text = ""
        chkPredefinida.Checked = False
        txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.noVacio
        ' The id is taken and inserted straight away, so btnAceptar's UPDATE has a row to target
        ' and btnCancelar has one to delete.
        idConDiseño = NegocioFichas.CalcularIdMaximo("ConDiseño", NEGGeneral.General.tipoAcceso.Produccion)
        NegocioFichas.insertarId("ConDiseño", idConDiseño)
        nuevoReservado = True
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
        ' Close does not end this handler, so the cleanup still runs afterwards.
        LimpiarDirectorioTMP()
    End Sub
    Private Sub TBtnCargarDiseño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCargarDiseño.Click
        If GridView1.RowCount > 0 Then
            ' The file must exist before CargarDiseñoGrid reads it, and it is deleted only after
            ' the layout has been applied.
            LeerFicheroBBDD()
            CargarDiseñoGrid()
            LimpiarDirectorioTMP()
        End If

    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        If MessageBox.Show("Se va a eliminar permanentemente este diseño, ¿ desea continuar ? ", _
                           "Eliminar diseño", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If GridView1.RowCount > 0 Then
                NegocioFichas.EjecutarSQL(" DELETE FROM Condiseño " & _
                                          " WHERE idCondiseño=" & idConDiseño & " ", 0)
            End If
            CargarGrid()
            ' After the reload, idConDiseño follows the newly focused row so later actions do not
            ' target the deleted id.
            If GridView1.FocusedRowHandle >= 0 AndAlso GridView1.RowCount > 0 Then idConDiseño = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "idConDiseño")
        End If
    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        If GridView1.RowCount > 0 Then
            LeerFicheroBBDD()
            LimpiarDirectorioTMP()
        End If
        If GridView1.RowCount > 0 Then
            ' In edit mode, accepting overwrites the selected design's name, flag and stored
            ' layout with the current layout of Grid.
            BotonesVisibles(True)
            txtNombreDiseño.CbTipoTexto = CLPTextBox.TipTexto.noVacio
        End If
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        BotonesVisibles(False)
        Me.Close()
    End Sub
#End Region

#Region "Metodos"
    Private Sub CargarDiseñoGrid()
        Try
            ' The path must match the naming used by LeerFicheroBBDD and GuardarFicheroBDD; a
            ' missing or invalid file is reported in a message box.
            Grid.MainView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath + "\RECURSOS\TMP\" + "TMPDiseño_" & idConDiseño & ".xml")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Diseño Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub LimpiarDirectorioTMP() 'Limpia el directorio temporal
        Try
            ' Deletes every file in the folder, not only the current design's file.
            Dim directorioTMP As New IO.DirectoryInfo(My.Application.Info.DirectoryPath + "\RECURSOS\TMP\")
            Dim diseñosTMP As IO.FileInfo() = directorioTMP.GetFiles("*.*")
            For Each File As IO.FileInfo In diseñosTMP
                My.Computer.FileSystem.DeleteFile(File.FullName)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarDirectorioTMP", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GuardarFicheroBDD() 'Guarda un fichero layout en la base de datos
        Try
            Dim path As String = My.Application.Info.DirectoryPath + "\RECURSOS\TMP\" + "TMPDiseño_" & idConDiseño & ".xml"
            ' Writes the caller's grid layout, not the design list, to the file named after
            ' idConDiseño.
            Grid.MainView.SaveLayoutToXml(path)
            Dim filestreamReader As FileStream
            filestreamReader = New FileStream(path, FileMode.OpenOrCreate, FileAccess.Read)
            ' VB sizes arrays by upper bound, so the buffer is declared up to Length - 1 to hold
            ' exactly the file's bytes. LeerFicheroBBDD writes them all back.
            Dim Buffer(filestreamReader.Length - 1) As Byte
            filestreamReader.Read(Buffer, 0, filestreamReader.Length)
            filestreamReader.Close()
            filestreamReader = Nothing
            ' Sends the bytes and the design id to UploadDiseño; any exception in these steps is
            ' only shown in a message box and is not rethrown.
            NegocioFichas.EjecutarProcedimientoAlmacenado("UploadDiseño", Buffer, idConDiseño, 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFicheroBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub LeerFicheroBBDD() 'Lee un fichero de la base de datos
        Try
            Dim Buffer As Byte()
            Dim path As String = My.Application.Info.DirectoryPath + "\RECURSOS\TMP\" + "TMPDiseño_" & idConDiseño & ".xml"
            ' When the file is already present, it is reused and the database is not queried.
            If Not My.Computer.FileSystem.FileExists(path) Then

                ' Rows(0) throws if no row matches, and the Catch below reports it.
                Buffer = NegocioFichas.EjecutarSelect(" SELECT Diseño " & _
                                                      " FROM ConDiseño " & _
                                                      " WHERE idConDiseño=" & idConDiseño & "", 0).Rows(0).Item("Diseño")
                Dim filestreamWriter As FileStream
                ' UBound plus one gives the byte count, e.g. a 1024-byte layout has UBound 1023,
                ' so all 1024 bytes are written.
                Dim size As Int64 = UBound(Buffer) + 1
                filestreamWriter = New FileStream(path, FileMode.OpenOrCreate, FileAccess.Write)
                filestreamWriter.Write(Buffer, 0, size)
                filestreamWriter.Close()
                filestreamWriter = Nothing

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarDiseñosTabla()
        ' "Tabla" mode: designs of this query for this user.
        GridControl1.DataSource = NEGGeneralSQL.EjecutarSelect(" SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso,Predefinida " & _
                                                               " FROM ConDiseño " & _
                                                               " WHERE (idConsulta= " & idConsulta & " " & _
                                                               " AND   idCfgUsuario=" & idUsuario & ")", 0)
        OcultarColumnas()

    End Sub

    Private Sub CargarDiseñosFicha()
        ' "Ficha" mode: designs matching both the form name and the case name for this user.
        GridControl1.DataSource = NEGGeneralSQL.EjecutarSelect(" SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso, Predefinida " & _
                                                               " FROM ConDiseño " & _
                                                               " WHERE (NombreFormulario= '" & Replace(nombreFormulario, "'", "''") & "' " & _
                                                               " AND NombreCaso='" & Replace(nombreCaso, "'", "''") & "' " & _
                                                               " AND idCfgUsuario=" & idUsuario & ") ", 0)
        OcultarColumnas()

    End Sub

    Private Sub CargarDiseñosEjecutarAccion()
        ' "EA" mode matches on form name only, so designs saved under any case of that form are
        ' listed.
        GridControl1.DataSource = NEGGeneralSQL.EjecutarSelect(" SELECT idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso, Predefinida " & _
                                                               " FROM ConDiseño " & _
                                                               " WHERE (NombreFormulario= '" & Replace(nombreFormulario, "'", "''") & "' " & _
                                                               " AND idCfgUsuario=" & idUsuario & ") ", 0)
        OcultarColumnas()
        GridView1.Columns("NombreDiseño").Caption = "Diseño"
        GridView1.RefreshData()

    End Sub

    Private Sub BotonesVisibles(ByVal pvisibles As Boolean)
        btnAceptar.Visible = pvisibles
        btnCancelar.Visible = pvisibles
        chkPredefinida.Enabled = pvisibles
    End Sub

    Private Sub OcultarColumnas()

        ' Columns are hidden by position, which follows the SELECT order: 0 idConDiseño, 1
        ' idConsulta, 3 NombreFormulario and 4 NombreCaso are hidden, leaving 2 NombreDiseño and 5
        ' Predefinida. Reordering a SELECT would hide the wrong columns.
        GridView1.Columns.Item(0).Visible = False
        GridView1.Columns.Item(1).Visible = False
        GridView1.Columns.Item(3).Visible = False
        GridView1.Columns.Item(4).Visible = False
        GridView1.Columns.Item(2).Width = 250
        GridView1.OptionsView.ColumnAutoWidth = True

    End Sub

    ''' <summary>
    ''' Picks the list query for the current mode; it runs on load, after accept and after delete.
    ''' </summary>
    Private Sub CargarGrid()
        Select Case TipoCarga
            Case "Ficha"
                CargarDiseñosFicha()
            Case "Tabla"
                CargarDiseñosTabla()
            Case "EA"
                CargarDiseñosEjecutarAccion()
            Case "NoValido"

        End Select
    End Sub

    ''' <summary>
    ''' Counts this user's predefined designs using the same scope as the matching list query; if
    ''' one already exists, it warns and unchecks the box, which also clears Predefinida.
    ''' </summary>
    Private Sub ComprobarDiseñosPredefinidos()
        Dim cmdSQL As String = ""
        Dim Contador As Integer
        Select Case TipoCarga
            Case "Ficha"
                cmdSQL = " SELECT COUNT(*)  " & _
                                " FROM  ConDiseño " & _
                                " WHERE (Predefinida = 1) " & _
                                " AND   (idCfgUsuario = " & idUsuario & ") " & _
                                " AND   (NombreCaso = '" & Replace(nombreCaso, "'", "''") & "')  " & _
                                " AND   (NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
            Case "Tabla"
                cmdSQL = " SELECT COUNT(*)  " & _
                                " FROM  ConDiseño " & _
                                " WHERE  (Predefinida = 1)  " & _
                                "  AND    (idCfgUsuario = " & idUsuario & ") " & _
                                "   AND    (idConsulta = " & idConsulta & ") "
            Case "EA"
                cmdSQL = " SELECT COUNT(*)  " & _
                                " FROM  ConDiseño " & _
                                " WHERE  (Predefinida = 1)  " & _
                                "  AND    (idCfgUsuario = " & idUsuario & ") " & _
                                "   AND    (NombreFormulario = '" & Replace(nombreFormulario, "'", "''") & "') "
            Case "NoValido"
                cmdSQL = ""
        End Select
        ' COUNT(*) always returns one row, so the first cell holds the count.
        Contador = NEGGeneralSQL.EjecutarSelect(cmdSQL, 0).Rows(0).Item(0)
        If Contador > 0 Then
            MessageBox.Show("Ya tiene un diseño predefinido para esta tabla ", "Diseño predefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            chkPredefinida.Checked = False
        End If

    End Sub


#End Region


    Private Sub chkPredefinida_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPredefinida.CheckedChanged

        ' Keeps Predefinida in step with the box, so btnAceptar's UPDATE stores what the user
        ' sees.
        Predefinida = chkPredefinida.Checked

    End Sub
End Class
