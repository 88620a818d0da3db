' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutView: shows the focused row as a card (caption and value
' of each visible column), with buttons to move to the previous and next row.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutView
        Inherits BaseView

        Private ReadOnly mPanel As New Panel
        Private ReadOnly mTarjeta As New TableLayoutPanel
        Private WithEvents btnAnterior As New Button
        Private WithEvents btnSiguiente As New Button
        Private ReadOnly lblPosicion As New Label

        ''' <summary>
        ''' Only stored; Refrescar never reads it, while a DevExpress LayoutView lays out its cards
        ''' from this template.
        ''' </summary>
        Public Property TemplateCard As LayoutViewCard

        Public Sub New()
            Dim barra As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
            btnAnterior.Text = "<"
            btnSiguiente.Text = ">"
            btnAnterior.Width = 30
            btnSiguiente.Width = 30
            lblPosicion.AutoSize = True
            lblPosicion.Padding = New Padding(0, 6, 0, 0)
            barra.Controls.AddRange(New Control() {btnAnterior, lblPosicion, btnSiguiente})
            mTarjeta.Dock = DockStyle.Fill
            mTarjeta.AutoScroll = True
            mTarjeta.ColumnCount = 2
            mTarjeta.AutoSizeMode = AutoSizeMode.GrowAndShrink
            mPanel.Controls.Add(mTarjeta)
            mPanel.Controls.Add(barra)
            mPanel.BackColor = SystemColors.Window
        End Sub

        Friend Overrides ReadOnly Property Pantalla As Control
            Get
                Return mPanel
            End Get
        End Property

        ''' <summary>
        ''' Rebuilds one card for the focused row only, a bold caption beside each visible column's
        ''' text; a DevExpress LayoutView can show several cards at once.
        ''' </summary>
        Friend Overrides Sub Refrescar()
            If Iniciando Then Return
            mTarjeta.SuspendLayout()
            mTarjeta.Controls.Clear()
            mTarjeta.RowCount = Visibles.Count + 1
            For Each col As GridColumn In Visibles
                mTarjeta.Controls.Add(New Label With {.Text = col.Caption & ":", .AutoSize = True, .Font = New Font(mPanel.Font, FontStyle.Bold)})
                mTarjeta.Controls.Add(New Label With {.Text = TextoCelda(FocusedRowHandle, col), .AutoSize = True})
            Next
            mTarjeta.ResumeLayout()
            lblPosicion.Text = If(RowCount = 0, "0 / 0", (FocusedRowHandle + 1) & " / " & RowCount)
        End Sub

        Friend Overrides Sub CambiarFoco(ByVal nuevo As Integer, ByVal desdePantalla As Boolean)
            MyBase.CambiarFoco(nuevo, desdePantalla)
            Refrescar()
        End Sub

        Friend Overrides Sub ListaCambiada()
            MyBase.ListaCambiada()
            Refrescar()
        End Sub

        Private Sub btnAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnterior.Click
            FocusedRowHandle -= 1
        End Sub

        Private Sub btnSiguiente_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSiguiente.Click
            MoveNext()
        End Sub
    End Class
End Namespace
