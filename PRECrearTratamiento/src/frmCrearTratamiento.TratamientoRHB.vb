Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound by CargarTratamiento to the TraLinea rows of the current idTratamiento, and rebound
    ''' after every insert or delete.
    ''' </summary>
    Public WithEvents GCTratamiento As DevExpress.XtraGrid.GridControl
    Public WithEvents GVTratamiento As DevExpress.XtraGrid.Views.Grid.GridView

    Private Sub btnNuevoTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grNuevoTratamiento.Visible = True
        ' Rebinds the type list from the table named by the combo's CbBuscarEntidad, so types
        ' added since the panel was last opened appear.
        CargarCombo(cmbTipTratamientoRHB)

    End Sub

    Private Sub btnCancelarTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grNuevoTratamiento.Visible = False
    End Sub

    Private Sub cmbTipTratamientoRHB_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' While CargarCombo has set DataSource but not yet ValueMember, SelectedValue is the
            ' bound DataRowView itself and its ToString is the type name. This test skips those
            ' intermediate changes and queries only once a real id is selected.
            If cmbTipTratamientoRHB.SelectedValue.ToString <> "System.Data.DataRowView" Then
                Dim dtTiempoTratRHB As New DataTable
                dtTiempoTratRHB = NegFicha.EjecutarSelect("SELECT TiempoTratamiento FROM TipTratamientoRHB WHERE idTipTratamientoRHB=" & cmbTipTratamientoRHB.SelectedValue.ToString)
                If dtTiempoTratRHB.Rows.Count > 0 Then
                    txtTiempoTratRHB.Text = dtTiempoTratRHB.Rows(0).Item(0).ToString
                Else
                    ' A type with no row in TipTratamientoRHB gets a zero duration.
                    txtTiempoTratRHB.Text = "0:00"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAceptarTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GuardarTratamientoRHB()
        grNuevoTratamiento.Visible = False
    End Sub

    Private Sub btnGuardarySeguir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GuardarTratamientoRHB()
        ' Unlike Aceptar, keeps the panel open and rebinds the combo so another line can be
        ' entered straight away.
        CargarCombo(cmbTipTratamientoRHB)
    End Sub

    Private Sub GuardarTratamientoRHB()
        Try
            ' Relies on the column order of TraLinea: new id, parent idTratamiento, type id, time
            ' text, observations. Quotes in the free-text fields are doubled so they stay inside
            ' the SQL literals.
            NegFicha.EjecutarSQL("INSERT INTO TraLinea VALUES ( " & NegFicha.CalcularIdMaximo("TraLinea") & ",  " & idTratamiento & " ,  '" & cmbTipTratamientoRHB.SelectedValue.ToString & "',  '" & txtTiempoTratRHB.Text.Replace("'", "''") & "',  '" & txtObservacionesTratamiento.Text.Replace("'", "''") & "')")
            CargarTratamiento()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarTratamientoRHB", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarTratamiento()
        GCTratamiento.DataSource = NegFicha.EjecutarSelect("SELECT      " & _
                         "	TraLinea.idTraLinea, " & _
                         " 	TipTratamientoRHB.desTipTratamientoRHB, " & _
                         " 	TraLinea.TiempoTratamiento, " & _
                         " 	TraLinea.Observaciones" & _
                         " FROM    TraLinea INNER JOIN " & _
                         "        TipTratamientoRHB ON TraLinea.idTipTratamientoRHB = TipTratamientoRHB.idTipTratamientoRHB WHERE IDTRATAMIENTO=" & idTratamiento)
        ' idTraLinea stays in the data source even though it is hidden, because
        ' btnEliminarTratamiento_Click reads it from the focused row.
        GVTratamiento.Columns(0).Visible = False
    End Sub

    Private Sub btnEliminarTratamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim valorID As Object = GVTratamiento.GetFocusedRowCellValue("idTraLinea")
        ' Nothing when the grid has no focused row, for example when the treatment has no lines.
        If valorID Is Nothing Then Exit Sub
        Dim strID As Integer = valorID.ToString
        Dim respuesta As Microsoft.VisualBasic.MsgBoxResult
        respuesta = MsgBox("Esta seguro que desea borrar el tratamiento RHB?", MsgBoxStyle.YesNo, "Eliminar Tratamiento RHB")
        If respuesta = MsgBoxResult.Yes Then
            NegFicha.EjecutarSQL("Delete from TraLinea where idTraLinea=" & strID)
            CargarTratamiento()
        End If
    End Sub

    Public Enum enumEstado As Integer
        EDITAR = 0
        NUEVO = 1
    End Enum

End Class
