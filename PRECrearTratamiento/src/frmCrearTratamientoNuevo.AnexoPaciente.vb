Imports PREHerramientaBuscarAG

Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    Enum enumEstado
        EDITAR
        NUEVO
    End Enum


#Region "Atributos"

#End Region

#Region "Funciones Auxiliares"


#End Region

#Region "Replicar Horario a Nuevas citas"
    ''' <summary>
    ''' Rewrites this treatment's appointments and then the treatment row itself. The two statements
    ''' run one after the other with no transaction, so if the second fails, the appointment changes
    ''' stay and only the error message appears.
    ''' </summary>
    Private Sub btnActualizaCitasFisio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizaCitasFisio.Click
      Try

        If MessageBox.Show("Todas las citas de tipo sesión se van a establecer" & vbCrLf & _
                           "con el fisioterapeuta: " & txtFisio.Text & " y a las horas indicadas. " & vbCrLf & vbCrLf & _
                           " ¿Desea continuar?", "Actualizar citas fisioterapeuta", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
          ' DATENAME returns the weekday name in the session's language, so the Spanish names
          ' match only under a Spanish setting; otherwise both CASEs yield NULL. Start and end get
          ' the same picker text, and each picker's Text is used whether or not it is checked. The
          ' inner join leaves out appointments whose staff member has no PerAnexo row, and only
          ' joined rows with idTipDepartamento 1 change.
          SQL = " UPDATE AGECITA " & _
                "  SET   idPersonal=" & Me.idFisio & "," & _
                " HORAINICIO=CASE WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='LUNES' THEN '" & dtLunes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MARTES' THEN '" & dtMartes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MIÉRCOLES'THEN '" & dtMiercoles.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='JUEVES' THEN '" & dtJueves.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='VIERNES' THEN '" & dtViernes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='SÁBADO' THEN '" & dtSabado.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='DOMINGO'THEN '" & dtDomingo.Text & "' " & _
                " END, " & _
                " HORAFIN=CASE WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='LUNES' THEN '" & dtLunes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MARTES' THEN '" & dtMartes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='MIÉRCOLES'THEN '" & dtMiercoles.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='JUEVES' THEN '" & dtJueves.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='VIERNES' THEN '" & dtViernes.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='SÁBADO' THEN '" & dtSabado.Text & "' " & _
                " WHEN UPPER(DATENAME(dw, AgeCita.Fecha))='DOMINGO'THEN '" & dtDomingo.Text & "' " & _
                " END " & _
                " FROM AgeCita INNER JOIN " & _
                " PerAnexo ON AgeCita.idPersonal = PerAnexo.idPersonal " & _
                " WHERE idTratamiento=" & Me.idTratamiento & _
                " AND idTipDepartamento=1"
          NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.escritura)

          ' Unlike the appointment update, the weekday columns take hL to hD, which
          ' controlHoras_ValueChanged and valorHoras keep as a quoted time, or NULL for an
          ' unchecked day. Whatever idFisio holds, including -1 from rellenarDatos, is written as
          ' it is.
          SQL = " UPDATE TRATAMIENTO SET " & _
                " idPersonalFisio=" & Me.idFisio & "," & _
                 " Lunes=" & Me.hL & ",Martes=" & Me.hM & ",Miercoles=" & Me.hX & "," & _
                 "Jueves=" & Me.hJ & ", Viernes=" & Me.hV & ",Sabado=" & Me.hS & "," & _
                 "Domingo=" & Me.hD & _
                 " WHERE idTratamiento=" & Me.idTratamiento & _
                 ""
          NegFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.escritura)
          MessageBox.Show("Las citas de fisioterapia se han actualizado correctamente", "Actualizar citas", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      Catch ex As Exception
        MessageBox.Show(ex.Message, "btnActualizaCitasFisio", MessageBoxButtons.OK, MessageBoxIcon.Information)


      End Try
    End Sub

#End Region
#Region "Mostrar Buscador de pacientes"
    Private Sub btnBuscarTodosPacientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Try
        Dim btn As String
        Dim titulo As String
        Dim leer As PREHerramientaBuscarAG.frmBuscar
        ' The Tag is read only to fill btn. A button whose Tag is Nothing throws here, and the
        ' Catch reports it.
        btn = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString
        titulo = "Buscar paciente"
        leer = New PREHerramientaBuscarAG.frmBuscar(frmBuscar.TipoCarga.ControlHijoconPadre, "PBuscar_CrearTratamiento -1, 'PACIENTETODOS'", titulo, tabla.ToString)
        leer.ShowDialog(Me)
        ' Column 0 of the returned row is taken as the patient id and column 1 as the name. With
        ' no row returned, nothing on the form changes.
        If Not IsNothing(leer.FilaADevolver) Then
          ' The header boxes are cleared only for a non-empty id. An empty id still overwrites the
          ' three boxes, and then CInt("") throws and ends in the Catch.
          If leer.FilaADevolver(0).ToString <> "" Then
            LimpiarCajasCabecera()
          End If
          txtidPacienteEntidad.Text = leer.FilaADevolver(0).ToString
          ' The same id fills the history number box, as rellenarDatos does with txtNumHC.
          txtNumHCEntidad.Text = leer.FilaADevolver(0).ToString
          txtPacienteEntidad.Text = leer.FilaADevolver(1).ToString
          rellenarAnexoPaciente(CInt(txtidPacienteEntidad.Text))
        End If

      Catch ex As Exception
        MessageBox.Show(ex.Message, "btnBuscarTodosPacientes_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try
    End Sub
#End Region
#Region "Anexo Paciente"
    ''' <summary>
    ''' Fills the linking boxes from the patient's first PacAnexo row and ignores any further rows.
    ''' With no row, it empties the boxes and the group title asks the user to complete them.
    ''' </summary>
    Private Sub rellenarAnexoPaciente(ByVal pidPaciente As Integer)
      Dim tabla As New DataTable
      Try

        SQL = "SELECT idPacAnexo,idTipIdentificacion, NumIdentificador, Letra, NumSS, CIP FROM PacAnexo " & _
              " WHERE idPaciente=" & pidPaciente

        tabla = NegFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.escritura)
        If tabla.Rows.Count > 0 Then
          txtidPacAnexo.Text = tabla.Rows(0).Item(0).ToString
          ' A NULL identification type throws here after txtidPacAnexo is already set. The boxes
          ' are then left partly filled, and the Catch reports it.
          cmbTipIdentificadorVincular.SelectedValue = CType(tabla.Rows(0).Item(1), Integer)
          txtNumIdentificVincular.Text = tabla.Rows(0).Item(2).ToString
          txtLetraVincular.Text = tabla.Rows(0).Item(3).ToString
          txtNumSSVincular.Text = tabla.Rows(0).Item(4).ToString
          txtCIPVincular.Text = tabla.Rows(0).Item(5).ToString
          gbPacAnexo.Text = "El paciente  TIENE información anexa, revisela."
        Else
          txtidPacAnexo.Text = ""
          cmbTipIdentificadorVincular.SelectedValue = 0
          txtNumIdentificVincular.Text = ""
          txtLetraVincular.Text = ""
          txtCIPVincular.Text = ""
          txtNumSSVincular.Text = ""
          gbPacAnexo.Text = "El paciente NO TIENE información anexa, completela."
        End If

      Catch ex As Exception
        MessageBox.Show(ex.Message, "devolverAnexoPaciente", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try

    End Sub
#End Region


    Private Sub LabelEx40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelEx40.Click

    End Sub

    Private Sub txtNumSS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumSS.TextChanged

    End Sub

    Private Sub LabelEx15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelEx15.Click

    End Sub
End Class
