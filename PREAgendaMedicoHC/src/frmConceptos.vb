''' <summary>
''' Shows the concepts attached to one appointment, whose id comes through the constructor, and lets
''' the user remove them one at a time. Loading fills the grid from NEGAgendaMedico, and moving the
''' focused row copies that row's ids and text into the form fields that the delete button reads.
''' After a confirmed delete, the grid is reloaded. Each handler shows its errors in a message box
''' titled with its own name.
''' </summary>
Public Class frmConceptos

    'variables locales para guardar datos del grid
    Dim idAgeCita As Integer
    ''' <summary>
    ''' Starts at -1 so that delete does nothing until a row has been focused.
    ''' </summary>
    Dim idAgeConcepto As Integer = -1
    Dim Concepto As String
    Dim idConcepto As Integer = -1

    Private ngAgenda As New NEGAgendaMedico

    Public Sub New(ByVal pidAgeCita As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        idAgeCita = pidAgeCita

    End Sub


    Private Sub frmConceptos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cargarConceptos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarConceptos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub cargarConceptos()
        Try
            ' The id columns are hidden but still exist, so FocusedRowChanged can read them from
            ' the focused row.
            GCConceptos.DataSource = ngAgenda.devolverConceptosCita(idAgeCita)
            GVConceptos.Columns("idAgeConcepto").Visible = False
            GVConceptos.Columns("idRlEntCnt").Visible = False
            GVConceptos.BestFitColumns()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarConceptos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GVConceptos_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVConceptos.FocusedRowChanged
        Try
            ' Negative row handles do not point to a data row, so they are ignored.
            If GVConceptos.RowCount > 0 AndAlso e.FocusedRowHandle >= 0 Then
                'recupera datos de la fila seleccionada
                idConcepto = GVConceptos.GetRowCellValue(e.FocusedRowHandle, "idRlEntCnt")
                Concepto = GVConceptos.GetRowCellValue(e.FocusedRowHandle, "Concepto").ToString
                idAgeConcepto = GVConceptos.GetRowCellValue(e.FocusedRowHandle, "idAgeConcepto")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GVConceptos_FocusedRowChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            ' Exits when the grid is empty or no row has been focused since the form opened.
            If GVConceptos.RowCount = 0 OrElse idAgeConcepto < 0 Then Exit Sub
            If MessageBox.Show("Se va a eliminar de la cita el concepto: " & Concepto & ". " & vbCrLf _
            & " ¿ Desea continuar ?" _
            , "Eliminar concepto", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = DialogResult.Yes Then
                ngAgenda.eliminarConceptoCita(idAgeConcepto)
                ' Reloads so the grid no longer shows the deleted concept.
                cargarConceptos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEliminar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

  
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' Only closes the form, because deletions were already saved when confirmed.
        Me.Close()
    End Sub
End Class
