Imports DATConSQLServer

''' <summary>
''' "Mis documentos": the user's documents (DOCUMENTO), each made in Word from a template that one of his
''' groups may use (Plantilla, PlanGrupo), as FRMPlantillas drives Word: the stored template file (or the base
''' template while none is stored) is written to RECURSOS\TMP, Word makes the document from it, the template's
''' ConsultaSel macro brings the data of the template's query, and the saved document is uploaded with
''' UploadDocumento. A document can then be opened in Word, its changes uploaded again, or deleted, which
''' lets its template be deleted in FRMPlantillas.
''' </summary>
Public Class FRMDocumento

    Dim NegFichas As New NEGFichas.General
    Dim Conexion As New ConexionSQLSERVER
    Dim idUsuarioActual As Integer
    Dim idPlantillaInicial As Integer
    Dim idDocumento As Integer
    Dim oWord As Word.Application

    ''' <summary>From the menu ("Mis documentos"): no template is chosen yet.</summary>
    Public Sub New(ByVal PIdUsuarioActual As Integer)
        Me.New(PIdUsuarioActual, 0)
    End Sub

    ''' <summary>From FRMPlantillas ("Crear documento"): the template selected there is chosen.</summary>
    Public Sub New(ByVal PIdUsuarioActual As Integer, ByVal PIdPlantilla As Integer)
        InitializeComponent()
        idUsuarioActual = PIdUsuarioActual
        idPlantillaInicial = PIdPlantilla
    End Sub

    Private Sub FRMDocumento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarPlantillas()
        CargarGridDocumentos()
    End Sub

#Region "Procedimientos"
    ''' <summary>The templates given to any group of the user.</summary>
    Private Sub CargarPlantillas()
        Try
            Conexion.AgregarParametro("idUsuario", idUsuarioActual)
            cmbPlantilla.DisplayMember = "Nombre"
            cmbPlantilla.ValueMember = "idPlantilla"
            cmbPlantilla.DataSource = Conexion.CargarDataTable("SELECT idPlantilla, Nombre, Referencia FROM Plantilla " & _
                                                               "WHERE idPlantilla IN (SELECT PlanGrupo.idPlantilla FROM PlanGrupo INNER JOIN CfgRUsuGru ON PlanGrupo.idCfgGrupo = CfgRUsuGru.idCfgGrupo " & _
                                                               "WHERE CfgRUsuGru.idCfgUsuario = @idUsuario) ORDER BY Nombre", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            If idPlantillaInicial > 0 Then
                cmbPlantilla.SelectedValue = idPlantillaInicial
            Else
                cmbPlantilla.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarPlantillas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarGridDocumentos()
        Try
            Conexion.AgregarParametro("idUsuario", idUsuarioActual)
            TDBGDocumentos.DataSource = Conexion.CargarDataTable("SELECT DOCUMENTO.idDocumento, DOCUMENTO.Nombre AS Documento, Plantilla.Nombre AS Plantilla, DOCUMENTO.Fecha " & _
                                                                 "FROM DOCUMENTO INNER JOIN Plantilla ON DOCUMENTO.idPlantilla = Plantilla.idPlantilla " & _
                                                                 "WHERE DOCUMENTO.idUsuario = @idUsuario ORDER BY DOCUMENTO.idDocumento", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
            ' Column 0, the id, is hidden; the buttons read it from the current row.
            TDBGDocumentos.Splits(0).DisplayColumns(0).Visible = False
            TDBGDocumentos.Splits(0).DisplayColumns(1).Width = 250
            TDBGDocumentos.Splits(0).DisplayColumns(2).Width = 250
            If TDBGDocumentos.RowCount > 0 Then TDBGDocumentos.MoveLast()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarGridDocumentos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the DOCUMENTO row, makes the document in Word from the template and its query, and uploads it.
    ''' </summary>
    Private Sub CrearDocumento(ByVal idPlantilla As Integer, ByVal Nombre As String)
        Dim RutaPlantilla As String
        Dim RutaDocumento As String
        Try
            Conexion.AgregarParametro("idPlantilla", idPlantilla)
            Dim plantilla As DataRow = Conexion.CargarDataTable("SELECT idConsulta, Plantilla FROM Plantilla WHERE idPlantilla = @idPlantilla", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)
            ' A template whose Word file was never uploaded is made from the base template, as FRMPlantillas
            ' does for a new one.
            If IsDBNull(plantilla("Plantilla")) Then
                RutaPlantilla = My.Application.Info.DirectoryPath & "\RECURSOS\DOT\PCobaltoWord.dot"
            Else
                RutaPlantilla = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMP_" & idPlantilla & ".dot"
                EscribirFichero(RutaPlantilla, plantilla("Plantilla"))
            End If

            idDocumento = NegFichas.CalcularIdMaximo("DOCUMENTO", Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
            Conexion.AgregarParametro("idDocumento", idDocumento)
            Conexion.AgregarParametro("idPlantilla", idPlantilla)
            Conexion.AgregarParametro("idUsuario", idUsuarioActual)
            Conexion.AgregarParametro("Nombre", Nombre)
            Conexion.AgregarParametro("Fecha", Now)
            Conexion.EjecutarSQL("INSERT INTO DOCUMENTO (idDocumento, idPlantilla, idUsuario, Nombre, Fecha) VALUES (@idDocumento, @idPlantilla, @idUsuario, @Nombre, @Fecha)", ConexionSQLSERVER.tipoAcceso.D)

            oWord = New Word.Application
            oWord.Documents.Add(RutaPlantilla, False, 0)
            oWord.ActiveDocument.ConsultaSel(plantilla("idConsulta"), NegFichas.DevolverUsuario, NegFichas.DevolverPass, NegFichas.DevolverBBDDDatos, NegFichas.DevolverServidor)
            RutaDocumento = RutaDocumentoTMP()
            oWord.ActiveDocument.SaveAs(RutaDocumento)
            oWord.ActiveDocument.Close()
            oWord.Quit()
            oWord = Nothing

            GuardarFicheroBDD()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearDocumento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>The file of the current document under RECURSOS\TMP, which Word edits and the upload reads.</summary>
    Private Function RutaDocumentoTMP() As String
        Return My.Application.Info.DirectoryPath & "\RECURSOS\TMP\DOC_" & idDocumento & ".doc"
    End Function

    ''' <summary>
    ''' Writes a file stored as UploadPlantilla and UploadDocumento keep it (one byte more than the file, see
    ''' FRMPlantillas.GuardarFicheroBDD), so UBound bytes are written.
    ''' </summary>
    Private Sub EscribirFichero(ByVal Ruta As String, ByVal fichero() As Byte)
        Dim fs As New IO.FileStream(Ruta, IO.FileMode.Create, IO.FileAccess.Write)
        fs.Write(fichero, 0, UBound(fichero))
        fs.Close()
    End Sub

    ''' <summary>Uploads the current document's file from RECURSOS\TMP, as FRMPlantillas uploads a template.</summary>
    Private Sub GuardarFicheroBDD()
        Try
            Dim fs As New IO.FileStream(RutaDocumentoTMP(), IO.FileMode.Open, IO.FileAccess.Read)
            Dim fichero() As Byte
            ReDim fichero(fs.Length)
            fs.Read(fichero, 0, fs.Length)
            fs.Close()
            NegFichas.EjecutarProcedimientoAlmacenadoWord("UploadDocumento", fichero, idDocumento, Global.NEGGeneral.General.tipoAcceso.Tablas_Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFicheroBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>The id of the document in the grid's current row, or 0 when the grid is empty.</summary>
    Private Function DocumentoSeleccionado() As Integer
        If TDBGDocumentos.RowCount = 0 Then Return 0
        Return CInt(TDBGDocumentos.Columns(0).CellText(TDBGDocumentos.Row))
    End Function
#End Region

#Region "Botones"
    Private Sub TBtnCrearDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCrearDocumento.Click
        If cmbPlantilla.SelectedValue Is Nothing Then
            MessageBox.Show("Debe seleccionar la plantilla con la que crear el documento", "Crear documento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Without a name of its own the document takes the template's.
        CrearDocumento(CInt(cmbPlantilla.SelectedValue), If(txtNombreDocumento.Text.Trim <> "", txtNombreDocumento.Text.Trim, cmbPlantilla.Text))
        txtNombreDocumento.Text = ""
        CargarGridDocumentos()
    End Sub

    ''' <summary>Opens the document in Word, which stays open for the user; closing Word's window saves the file.</summary>
    Private Sub TBtnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAbrir.Click, TDBGDocumentos.DoubleClick
        idDocumento = DocumentoSeleccionado()
        If idDocumento = 0 Then Exit Sub
        Try
            Conexion.AgregarParametro("idDocumento", idDocumento)
            Dim fichero As Object = Conexion.CargarDataTable("SELECT Documento FROM DOCUMENTO WHERE idDocumento = @idDocumento", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D).Rows(0)(0)
            If Not IsDBNull(fichero) Then EscribirFichero(RutaDocumentoTMP(), fichero)
            oWord = New Word.Application
            oWord.Documents.Open(RutaDocumentoTMP())
            oWord.Visible = True
            oWord.Activate()
            oWord = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Abrir documento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>Uploads what Word last saved of the document opened with Abrir.</summary>
    Private Sub TbtnGuardarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnGuardarServidor.Click
        If idDocumento = 0 OrElse Not IO.File.Exists(RutaDocumentoTMP()) Then
            MessageBox.Show("Abra primero el documento que desea guardar", "Guardar en servidor", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        GuardarFicheroBDD()
        CargarGridDocumentos()
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Dim id As Integer = DocumentoSeleccionado()
        If id = 0 Then Exit Sub
        If MessageBox.Show("¿Esta seguro que desea eliminar el documento seleccionado?", "Eliminar documento", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Conexion.AgregarParametro("idDocumento", id)
            Conexion.EjecutarSQL("DELETE FROM DOCUMENTO WHERE idDocumento = @idDocumento", ConexionSQLSERVER.tipoAcceso.D)
            CargarGridDocumentos()
        End If
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        NegFichas.EliminarVentanaAbierta("op" & Me.Name.ToString, idUsuarioActual, False)
        Me.Close()
    End Sub
#End Region

End Class
