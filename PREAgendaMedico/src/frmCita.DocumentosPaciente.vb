' Holds the appointment form's handlers for patient contacts, the insurance card number, the
' billing entity's documents and a web-based patient lookup. Data comes from SQL run through
' ngFicha.EjecutarSelect with the patient id put into the query text. BuscarPaciente fills the
' patient fields first, and then the billing entity fields from that patient's active link. It
' then calls CargarTipDocEntidad, and changing cmbTipDocEntidad triggers CargarDocumentosEntidad.
' That fills cmbDocumentosEntidad, whose selected value cmdVerDocumento opens.
Imports NEGGeneral
Imports PREFormTablaTipo
Imports PREHerramientaBuscar
Imports PREHerramientaBuscarAG

Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Byte-backed; as the value 0, EDITAR is also what an unassigned tipEstado holds.
    ''' </summary>
    Enum tipEstado As Byte
        EDITAR = 0
        NUEVO = 1
    End Enum

    Private Sub btnTelefono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelefono.Click
        Dim resultado As New DataTable
        Dim idPaciente As Long
        ' A blank or non-numeric id, such as "12a", fails this test, so no query runs and nothing
        ' is shown.
        If txtidPaciente.Text <> "" AndAlso Long.TryParse(txtidPaciente.Text, idPaciente) Then
            resultado = ngFicha.EjecutarSelect("Select Opcion from paccontacto where idpaciente=" & idPaciente.ToString, NEGGeneral.General.tipoAcceso.Normal)
            Dim i As Integer
            Dim strMensaje As String = "Contacto : " & vbNewLine
            ' Reads column 0 of each row. With rows "Home" and "Mobile" the text is "Contacto :",
            ' then " · Home" and " · Mobile" on their own lines. With no rows only the header line
            ' is shown.
            For i = 0 To resultado.Rows.Count - 1
                strMensaje = strMensaje & " · " & resultado.Rows(i).Item(0).ToString & vbNewLine
            Next
            MessageBox.Show(strMensaje, "Contacto Paciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub txtTarjeta_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarjeta.DoubleClick
        ' The empty check matters because Clipboard.SetText rejects empty text.
        If txtTarjeta.Text <> "" Then My.Computer.Clipboard.SetText(txtTarjeta.Text)
    End Sub

    Private Sub txtTarjeta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarjeta.LostFocus
        ' Leaving the box also copies the card number, so it is on the clipboard without a
        ' double-click.
        If txtTarjeta.Text <> "" Then My.Computer.Clipboard.SetText(txtTarjeta.Text)
    End Sub

    Private Sub rbCopagoNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCopagoNo.CheckedChanged
    End Sub

    Private Sub SplitContainer1_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Paint
    End Sub

#Region "Ver Documentos"
    Private Sub cmdVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerDocumento.Click
        ' A DBNull value means the selected document type has no valid document configured. Any
        ' other value is passed to Process.Start as the file or path to open.
        If Not IsDBNull(cmbDocumentosEntidad.SelectedValue) Then
            System.Diagnostics.Process.Start(cmbDocumentosEntidad.SelectedValue)
        Else
            MessageBox.Show("Por favor revise la configuración de la entidad, no tiene definido ningun documento valido", "Entidad - Documentos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

    Private Sub cmbTipDocEntidad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipDocEntidad.SelectedValueChanged
        ' Reloads the document list on every selection change.
        CargarDocumentosEntidad()
    End Sub

    Private Sub btnNewBuscarPaciente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewBuscarPaciente.Click
    End Sub

    ''' <summary>
    ''' Buscar el paciente de manera web
    ''' </summary>
    Private Sub BuscarPaciente()
        ' Declared before Try so the Finally block can dispose it.
        Dim FormBuscarPacienteWeb As New frmBuscarPacienteWeb
        Try

            FormBuscarPacienteWeb.StartPosition = FormStartPosition.CenterParent
            FormBuscarPacienteWeb.ShowDialog(Me)
            'Se captura el resultado de la busqueda
            If Not FormBuscarPacienteWeb.FilaADevolver Is Nothing Then
                Me.txtidPaciente.Text = FormBuscarPacienteWeb.FilaADevolver.Row.Item("idPaciente")
                Me.txtPaciente.Text = FormBuscarPacienteWeb.FilaADevolver.Row.Item("Paciente")

                Dim dRes As New DataTable
                Dim idPaciente As Long
                ' If the id does not parse, dRes stays an empty table, so the row check below is
                ' false.
                If Long.TryParse(Me.txtidPaciente.Text, idPaciente) Then
                    dRes = ngFicha.EjecutarSelect("SELECT   " & _
                                 "	EntFacturable.idEntFacturable,  " & _
                                 "	EntFacturable.RazonSocial,   " & _
                                 " RlEntPac.Tarjeta" & _
                                 " FROM    RlEntPac INNER JOIN       " & _
                                 "	EntFacturable ON RlEntPac.idEntFacturable = EntFacturable.idEntFacturable" & _
                                 " WHERE   (RlEntPac.idPaciente = " & idPaciente.ToString & ")" & _
                                 "  AND " & _
                                 "	(RlEntPac.Activo = 1) ", NEGGeneral.General.tipoAcceso.Normal)
                End If

                ' The entity is filled only when exactly one active link exists. With zero or
                ' several links, the previous entity and card values stay in place.
                If dRes.Rows.Count = 1 Then
                    Me.txtidEntFacturable.Text = dRes.Rows(0).Item(0).ToString
                    Me.txtEntFacturable.Text = dRes.Rows(0).Item(1).ToString
                    Me.txtTarjeta.Text = dRes.Rows(0).Item(2).ToString

                    CargarTipDocEntidad()
                    If txtTarjeta.Text <> "" Then My.Computer.Clipboard.SetText(txtTarjeta.Text)
                End If
            End If
            CargarDatosRevisiones()

        Catch ex As Exception
            ' Any failure, including a missing column in the returned row, is shown as an
            ' informational message.
            System.Windows.Forms.MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        Finally
            FormBuscarPacienteWeb.Dispose()
        End Try

    End Sub

    Private Sub chkConfirmada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConfirmada.CheckedChanged

    End Sub
End Class
