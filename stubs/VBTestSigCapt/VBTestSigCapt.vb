' Stand-in for VBTestSigCapt, the signature pad's capture dialog: it shows the patient, time and entity of the
' appointment, the patient signs with the mouse in the white box (instead of on the pad), Aceptar keeps the
' drawing as the image Firma (Nothing when nothing was drawn or on Cancelar).
Public Class VBTestSigCapt
    Inherits System.Windows.Forms.Form

    Public Firma As System.Drawing.Bitmap
    Private lienzo As New System.Drawing.Bitmap(460, 160)
    Private anterior As System.Drawing.Point
    Private firmado As Boolean
    Private WithEvents panelFirma As New System.Windows.Forms.PictureBox
    Private WithEvents btnAceptar As New System.Windows.Forms.Button
    Private WithEvents btnBorrar As New System.Windows.Forms.Button
    Private WithEvents btnCancelar As New System.Windows.Forms.Button

    Public Sub New(ByVal paciente As String, ByVal hora As String, ByVal entidad As String)
        Me.Text = "Firma digital"
        Me.ClientSize = New System.Drawing.Size(480, 260)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Controls.Add(New System.Windows.Forms.Label With {.Text = paciente & "   " & hora & "   " & entidad, .Left = 10, .Top = 10, .Width = 460})
        Borrar()
        panelFirma.SetBounds(10, 35, 460, 160)
        panelFirma.Image = lienzo
        btnBorrar.SetBounds(10, 215, 90, 28) : btnBorrar.Text = "Borrar"
        btnAceptar.SetBounds(280, 215, 90, 28) : btnAceptar.Text = "Aceptar"
        btnCancelar.SetBounds(380, 215, 90, 28) : btnCancelar.Text = "Cancelar"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {panelFirma, btnBorrar, btnAceptar, btnCancelar})
    End Sub

    Private Sub Borrar()
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(lienzo)
            g.Clear(System.Drawing.Color.White)
        End Using
        firmado = False
        panelFirma.Invalidate()
    End Sub

    ''' <summary>A stroke of the signature from one point to the next.</summary>
    Public Sub Trazar(ByVal desde As System.Drawing.Point, ByVal hasta As System.Drawing.Point)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(lienzo)
            g.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 2), desde, hasta)
        End Using
        firmado = True
        panelFirma.Invalidate()
    End Sub

    Private Sub panelFirma_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelFirma.MouseDown
        anterior = e.Location
    End Sub

    Private Sub panelFirma_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelFirma.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Trazar(anterior, e.Location)
            anterior = e.Location
        End If
    End Sub

    Private Sub btnBorrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        Borrar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If firmado Then Firma = CType(lienzo.Clone(), System.Drawing.Bitmap)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
