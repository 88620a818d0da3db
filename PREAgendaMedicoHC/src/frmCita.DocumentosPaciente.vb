' Lets staff choose a patient for an appointment, fill in the patient's billable entity and card
' number, and open the documents set up for that entity. A search dialog returns the chosen
' patient row. The code then queries that patient's active entity links, and fills in the entity
' fields only when exactly one link is found. Changing the document type reloads the document
' list, and the view button hands the selected document to the operating system shell.
#Region "Imports"
Imports NEGFichas
Imports System.Windows.Forms.DialogResult
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports NEGGeneral.General

Imports System.Runtime.InteropServices

Imports NEGPaciente

#End Region

Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

#Region "Enum"

    ''' <summary>
    ''' Byte-backed enum where EDITAR is 0 and NUEVO is 1.
    ''' </summary>
    Public Enum tipEstado As Byte
        EDITAR
        NUEVO
    End Enum

#End Region
#Region "Cargar Documentos de la entidad"


    Private Sub cmdVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerDocumento.Click
        ' The selected value goes to the shell as a path or command, and DBNull means no document
        ' is configured for the entity.
        If Not IsDBNull(cmbDocumentosEntidad.SelectedValue) Then
            Process.Start(cmbDocumentosEntidad.SelectedValue)
        Else
            MessageBox.Show("Por favor revise la configuración de la entidad, no tiene definido ningun documento valido", "Entidad - Documentos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    Private Sub cmbTipDocEntidad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipDocEntidad.SelectedValueChanged
        ' Each change of document type reloads the list shown in cmbDocumentosEntidad.
        CargarDocumentosEntidad()
    End Sub

    Private Sub btnNewBuscarPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewBuscarPaciente.Click
    End Sub


    Private Sub BuscarPaciente()
        Dim buscarPacienteNew As New frmBuscarPacienteWeb
        Try
            buscarPacienteNew.StartPosition = FormStartPosition.CenterParent
            buscarPacienteNew.ShowDialog(Me)
            ' When FilaADevolver is Nothing, the patient fields keep their earlier values.
            If Not (buscarPacienteNew.FilaADevolver Is Nothing) Then
                Me.txtidPaciente.Text = buscarPacienteNew.FilaADevolver.Row("idPaciente")
                txtPaciente.Text = buscarPacienteNew.FilaADevolver.Row("Paciente")
                Dim dtEntidadesAsignadasPac As New DataTable
                ' CLng parses the id from the text box, so a non-numeric id throws and the Catch
                ' block shows the message.
                dtEntidadesAsignadasPac = ngFicha.EjecutarSelect("SELECT   " & _
                    "	EntFacturable.idEntFacturable,  " & _
                    "	EntFacturable.RazonSocial,  " & _
                    "  RlEntPac.Tarjeta " & _
                    "FROM    " & _
                    "RlEntPac INNER JOIN       " & _
                    "	EntFacturable ON RlEntPac.idEntFacturable = EntFacturable.idEntFacturable " & _
                    "WHERE   (RlEntPac.idPaciente = " & CLng(txtidPaciente.Text).ToString() & ")  AND " & _
                    "	(RlEntPac.Activo = 1) ", NEGGeneral.General.tipoAcceso.desconectado)
                ' With zero active links or with several, the entity and card fields keep their
                ' earlier values. Only a single match fills them.
                If dtEntidadesAsignadasPac.Rows.Count = 1 Then
                    Me.txtidEntFacturable.Text = dtEntidadesAsignadasPac.Rows(0).Item(0).ToString
                    Me.txtEntFacturable.Text = dtEntidadesAsignadasPac.Rows(0).Item(1).ToString
                    Me.txtTarjeta.Text = dtEntidadesAsignadasPac.Rows(0).Item(2).ToString


                    ' Runs only after the entity id, name and card have been written to the form.
                    CargarTipDocEntidad()
                    If txtTarjeta.Text <> "" Then
                        ' Copies the card number to the clipboard so it can be pasted elsewhere,
                        ' and is skipped when the card is empty.
                        My.Computer.Clipboard.SetText(txtTarjeta.Text)
                    End If
                End If
            End If
            ' Runs after every search, even when no patient was chosen.
            CargarDatosRevisiones()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Disposes the dialog, because a form shown with ShowDialog is not disposed when it
            ' closes.
            buscarPacienteNew.Dispose()
        End Try
    End Sub

    Private Sub cmbTipDocEntidad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipDocEntidad.SelectedIndexChanged

    End Sub

    Private Sub cmbTipoCita_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoCita.SelectedIndexChanged

    End Sub
End Class
