' Login form that picks a database server and database, records the choice in gest_bd.cfg and
' applies a visual theme read from login.cfg. The constructor fixes the order: it resets
' gest_bd.cfg from the $gest_bd.cfg template, creates the General business object, reads then
' applies the appearance, fills the server and database combos, and preselects their default rows.
' Changing the server reloads the database list through the same General object. On accept, the
' selected rows are written back to gest_bd.cfg and a new General is created.
Imports NEGFichas
Imports System.IO
Imports NEGGeneral.General
Imports CLPComboBox

Public Class frmLogin

#Region "Declaraciones"

    ''' <summary>
    ''' Runs every configuration query through EjecutarSelect; it is built in the constructor before
    ''' the combos need it, and rebuilt on accept.
    ''' </summary>
    Public negocioFichas As General
    Public dtUsuario As DataTable


    ''' <summary>
    ''' Set by leerApariencia and read by cargarApariencia; if reading stops early, the unset values
    ''' make cargarApariencia fail into its own message handler.
    ''' </summary>
    Dim tema As String
    Dim rutaImagen As String
    ''' <summary>
    ''' Taken from the third and fourth lines of login.cfg.
    ''' </summary>
    Public rutaicono As String
    Public rutafondo As String

    Private servidor As String
    Private bdDatos As String
    Private bdSeguridad As String

#End Region

#Region "Funciones del formulario"

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            'Se actualiza el servidor
            If CType(cmbServidor.SelectedItem, Object).item(4) Then
                'Es con instancia
                servidor = CType(cmbServidor.SelectedItem, Object).item(2).ToString() & "," & CType(cmbServidor.SelectedItem, Object).item(3).ToString()
            Else
                servidor = CType(cmbServidor.SelectedItem, Object).item(1).ToString()
            End If

            'Se actualiza la base de datos
            bdDatos = CType(cmbBBDD.SelectedItem, Object).item(2).ToString()

            ' Overwrites gest_bd.cfg rather than appending, leaving three lines: the server, then
            ' the database value on the second and third lines.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\gest_bd.cfg", servidor & vbCrLf & bdDatos & vbCrLf & bdDatos, False)

            negocioFichas = New General()

        Catch ex As Exception
            ' An error before the write, such as an empty selection, leaves gest_bd.cfg as the
            ' constructor wrote it.
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblMensaje.Text = ""
            ''Se comprueba el servidor. Si es la demo, no se visualizan los combos de BBDD
            If Me.cmbServidor.Text.Contains("DEMO") Then
                Me.cmbBBDD.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmLogin_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub lblTalleZoWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTalleZoWeb.Click
        System.Diagnostics.Process.Start("Http://www.vendor-one.example")
    End Sub

    Private Sub lblSoltetixWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSoltetixWeb.Click
        System.Diagnostics.Process.Start("http://www.vendor-two.example/")
    End Sub

#End Region

#Region "Funciones propias"

    Private Sub leerApariencia()
        Dim sr As StreamReader = Nothing
        Dim linea As String
        Try
            ' Expects five lines in a fixed order: theme, login image path, icon path, background
            ' path and colour.
            sr = New StreamReader(My.Application.Info.DirectoryPath & "\login.cfg")

            linea = sr.ReadLine() 'Primero obtenemos el tema del inicio
            ' Takes the text between the first "[" and the last "]". For "tema=[TALLEZO]", "[" is
            ' at 5 and "]" at 14, so the length is 14 - 5 - 1 = 8, giving "TALLEZO". A missing
            ' "]" or a missing line throws, and the remaining fields stay unset.
            tema = linea.Substring(linea.IndexOf("[") + 1, linea.LastIndexOf("]") - linea.IndexOf("[") - 1)
            linea = sr.ReadLine() 'Obtenemos la ruta de imagen para el login
            rutaImagen = linea.Substring(linea.IndexOf("[") + 1, linea.LastIndexOf("]") - linea.IndexOf("[") - 1)

            linea = sr.ReadLine() 'Obtenemos la ruta del icono
            rutaicono = linea.Substring(linea.IndexOf("[") + 1, linea.LastIndexOf("]") - linea.IndexOf("[") - 1)

            linea = sr.ReadLine() 'Obtenemos la ruta del fondo
            rutafondo = linea.Substring(linea.IndexOf("[") + 1, linea.LastIndexOf("]") - linea.IndexOf("[") - 1)

            linea = sr.ReadLine() 'Se salta la linea del color

            sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "leerApariencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Closes the reader even when a line fails to parse partway through.
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try
    End Sub

    Private Sub cargarApariencia()
        Dim logo As Image
        Try

            ' The path is appended directly to the application folder, so it must begin with a
            ' separator, e.g. "\img\logo.png".
            logo = Image.FromFile(My.Application.Info.DirectoryPath & rutaImagen)
            PictureBox2.Image = logo

            PictureBox2.BackColor = Color.White


            ' Upper-casing makes the theme match regardless of its casing in the file. An unknown
            ' theme only shows a warning; the logo is already loaded and the colours stay at their
            ' designer values.
            Select Case tema.ToUpper
                Case "EVDELIA"
                    btnCancelar.StateCommon.Back.Color1 = Color.LightSteelBlue
                    btnAceptar.StateCommon.Back.Color1 = Color.LightSteelBlue
                    Panel1.BackColor = Color.LightSteelBlue
                    lblTalleZoWeb.Visible = False
                Case "TALLEZO"
                    btnCancelar.StateCommon.Back.Color1 = Color.DarkOrange
                    btnAceptar.StateCommon.Back.Color1 = Color.DarkOrange
                    Panel1.BackColor = Color.DarkOrange
                Case "SOLTETIXCLINIC"
                    btnCancelar.StateCommon.Back.Color1 = Color.LightGreen
                    btnAceptar.StateCommon.Back.Color1 = Color.LightGreen
                    Panel1.BackColor = Color.LightGreen

                    lblTalleZoWeb.Visible = False

                Case Else
                    MessageBox.Show("No esta definido el tema visual para la aplicación", "Cargar apariencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarApariencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

#End Region


    Public Sub New()
        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()
            ' Runs before General is created, so gest_bd.cfg already holds the template contents
            ' by that point.
            escribirAccesoPredefinido()
            negocioFichas = New General
            leerApariencia()
            cargarApariencia()
            cargarCombos()
            seleccionarServidorPredefinido()
            seleccionarBBDDPredefinido()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor Login", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub cargarCombos()
        Try
            Dim sql As String
            Dim dtServidor As New DataTable
            Dim dtBBDD As New DataTable
            ''Servidor
            cmbServidor.ValueMember = "idCfgServidor"
            cmbServidor.DisplayMember = "Nombre"
            ''BBDD
            cmbBBDD.ValueMember = "idCfgBBDD"
            cmbBBDD.DisplayMember = "Descripcion"

            sql = "SELECT * FROM CFGSERVIDOR"
            dtServidor = negocioFichas.EjecutarSelect(sql, tipoAcceso.administradorBBDD)
            cmbServidor.DataSource = dtServidor

            ' Uses whichever server is selected right after binding, which is normally the first
            ' row, before the default is chosen. The id is pasted into the SQL as a bare number.
            sql = "SELECT * FROM CFGBBDD WHERE IDCFGSERVIDOR=" & cmbServidor.SelectedValue & ""
            dtBBDD = negocioFichas.EjecutarSelect(sql, tipoAcceso.administradorBBDD)
            cmbBBDD.DataSource = dtBBDD

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub cmbServidor_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbServidor.SelectedValueChanged

        Dim sql As String
        Dim dtBBDD As New DataTable

        ' Skips the reload while the combo has no value, for example during binding.
        If Me.cmbServidor.SelectedValue Is Nothing Then
            Return
        End If

        Try
            sql = "SELECT * FROM CFGBBDD WHERE IDCFGSERVIDOR=" & cmbServidor.SelectedValue & ""
            dtBBDD = negocioFichas.EjecutarSelect(sql, tipoAcceso.administradorBBDD)
            cmbBBDD.DataSource = dtBBDD

            cmbBBDD.ValueMember = "idCfgBBDD"
            cmbBBDD.DisplayMember = "Descripcion"

            ' Reapplies the database default each time the server changes, because the new list
            ' replaces the old selection.
            seleccionarBBDDPredefinido()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cmbServidor_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Public Sub seleccionarServidorPredefinido()
        Try

            For i As Integer = 0 To Me.cmbServidor.Items.Count - 1
                ' Column 5 flags the default server. The loop does not stop at the first match, so
                ' the last flagged row wins. Changing the index reloads the database list through
                ' the SelectedValueChanged handler.
                If Me.cmbServidor.Items.Item(i)(5) Then
                    Me.cmbServidor.SelectedIndex = i
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "seleccionarAccesoPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub seleccionarBBDDPredefinido()
        Try

            For i As Integer = 0 To Me.cmbBBDD.Items.Count - 1
                ' Column 4 flags the default database, and again the last flagged row wins. With
                ' no flagged row the current selection stays.
                If Me.cmbBBDD.Items.Item(i)(4) Then
                    Me.cmbBBDD.SelectedIndex = i
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "seleccionarAccesoPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub escribirAccesoPredefinido()
        Try
            ' Deleting first means AppendText creates a new file, so the result is an exact copy
            ' of the template, not the template added to old content.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\gest_bd.cfg") Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\gest_bd.cfg")
            End If


            Dim contador As String
            ' If the template is missing, this throws after the delete, leaving no gest_bd.cfg
            ' behind.
            contador = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\$gest_bd.cfg")

            Dim fichero As StreamWriter

            fichero = File.AppendText(My.Application.Info.DirectoryPath & "\gest_bd.cfg")
            fichero.Write(contador)
            ' Closing flushes the buffered text to disk.
            fichero.Close()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "escribirAccesoPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
