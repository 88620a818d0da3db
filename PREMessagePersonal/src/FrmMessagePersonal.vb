''' <summary>
''' A dialog form that a caller builds with one of two constructors: one shows a heading, two
''' checkboxes and custom button captions; the other shows a heading and an editable text box. After
''' the form closes, the caller reads DialogResult and the public fields. The checkbox handlers keep
''' at most one box checked and copy that choice into ValorCheck1 and ValorCheck2, and the accept
''' button copies the text box into ValorTextBox.
''' </summary>
Public Class FrmMessagePersonal

    Public ValorCheck1 As Boolean
    Public ValorCheck2 As Boolean
    Public ValorTextBox As String

    Public Sub New(ByVal TituloMessage As String, ByVal MensajeConCheck As Boolean, ByVal CabeceraMensaje As String, ByVal TextCheck1 As String, ByVal TextCheck2 As String, Optional ByVal TextButton1 As String = "Aceptar", Optional ByVal TextButton2 As String = "Cancelar")
        ' Llamada necesaria para el diseñador.
        Try
            InitializeComponent()
            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            Me.Chk1.Visible = MensajeConCheck
            Me.Chk2.Visible = MensajeConCheck
            Me.Text = TituloMessage.ToString
            Texto.Text = CabeceraMensaje.ToString
            Chk1.Text = TextCheck1.ToString
            Chk2.Text = TextCheck2.ToString
            TBtnAceptar.Text = TextButton1.ToString
            TBtnCerrar.Text = TextButton2.ToString
        Catch ex As Exception
            ' Any setup error is shown in a message box and swallowed, so the form can still open
            ' with only some captions set.
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Public Sub New(ByVal TituloMessage As String, ByVal MensajeConTextBox As Boolean, ByVal CabeceraMensaje As String, ByVal TextoTextBox As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.TextBox.Visible = MensajeConTextBox

        ' Seeded here so that a cancelled dialog still leaves the initial text in ValorTextBox.
        ValorTextBox = TextoTextBox.ToString

        Me.Text = TituloMessage.ToString
        Texto.Text = CabeceraMensaje.ToString
        TextBox.Text = TextoTextBox.ToString
    End Sub

    Private Sub OK(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' The edited text is captured only on accept; cancelling keeps the previous value.
        ValorTextBox = TextBox.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Chk1_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        If Me.Chk1.Checked Then
            ' Clearing Chk2 raises its CheckedChanged, but that handler's guard skips it because
            ' Chk2 is now unchecked; if the user unchecks a box, both flags stay as they were.
            Me.Chk2.Checked = False
            ValorCheck1 = True
            ValorCheck2 = False
        End If
    End Sub
    Private Sub Chk2_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        If Me.Chk2.Checked Then
            Me.Chk1.Checked = False
            ValorCheck1 = False
            ValorCheck2 = True
        End If
    End Sub

End Class
