''' <summary>
''' Adds a treatment for one patient and hands the result back to the calling form. The constructor
''' keeps the patient id and references to two caller-owned text boxes, and adds the name to the
''' title. Accepting inserts a row with a newly computed id and the typed text, then writes the id
''' and text into those boxes.
''' </summary>
Public Class frmNuevoTratamiento
    Private idNuevoAgeTratamiento As Integer
    Private ngFicha As New NEGFichas.General
    Private cadenaSQL As String
    Private nombrePaciente As String
    Private idPaciente As String
    Private cajaIdAgeTratamiento As CLPTextBox.TextBoxEx
    Private cajaAgeTratamiento As CLPTextBox.TextBoxEx

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog closes even if saving failed, after the error message has been shown.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        guardarRegistro()
        Me.Close()
    End Sub


    Private Sub guardarRegistro()
        Try
            idNuevoAgeTratamiento = ngFicha.CalcularIdMaximo("AgeTratamiento", CType(0, NEGGeneral.General.tipoAcceso))
            ' Values are positional, so they follow the table's column order; doubled quotes turn
            ' Don't into 'Don''t'.
            cadenaSQL = "INSERT INTO AgeTratamiento VALUES ( " & idNuevoAgeTratamiento & _
                                                            ", '" & txtTratamiento.Text.Replace("'", "''") & "', " & _
                                                            idPaciente & _
                         ")"

            ngFicha.EjecutarSQL(cadenaSQL, CType(0, NEGGeneral.General.tipoAcceso))

            ' Reached only after the insert succeeds; on any error the caller's boxes keep their
            ' old values.
            cajaIdAgeTratamiento.Text = idNuevoAgeTratamiento
            cajaAgeTratamiento.Text = txtTratamiento.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message, "guardarRegistro", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub New(ByVal pidPaciente As Integer, ByVal pnombrePaciente As String, ByRef pcajaIdAgeTratamiento As CLPTextBox.TextBoxEx, ByRef pcajaAgeTratamiento As CLPTextBox.TextBoxEx)

        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            idPaciente = pidPaciente
            nombrePaciente = pnombrePaciente
            Me.Text = Me.Text & nombrePaciente
            cajaIdAgeTratamiento = pcajaIdAgeTratamiento
            cajaAgeTratamiento = pcajaAgeTratamiento
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
End Class
