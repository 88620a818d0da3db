' Part of the Personal_F_General form that opens the search window for a related table, handles
' the accept, new-relation and grid buttons, and validates data before it is saved. The two
' validation methods override FormFicha and report through message boxes. The related table held
' in tablaRel decides which controls each handler checks. Handlers that query or update data first
' build a new NEGPersonal.General from idTabla and idTablaRel, so business calls use the current
' record ids. Errors are caught in each method and shown in a message box, not passed to the
' caller.
Imports CLP.Entidades
Imports CLP.Formularios
Imports CLP.Funciones
Imports PREHerramientaBuscar.BusquedaAvanzada

Partial Public Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' Builds the search form against whichever container holds the button: a SplitterPanel gives
    ''' SplitContainer2 plus an extra True argument, and a Janus tab page gives JTab. The form is
    ''' then opened through NegGeneral as a search window owned by this form.
    ''' </summary>
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try
            ' Stores the table name in a form field before the search form is created, so it is
            ' set even if the constructor throws.
            casoBusqueda = nombretabla
            Dim formBuscar As PREHerramientaBuscar.FRMBuscar
            If TypeOf boton.Parent Is SplitterPanel Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, SplitContainer2, tablaRel, dtSeguridadUsuarioFicha, idUsuario, True, 0, Nothing)
            ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, JTab, tablaRel, dtSeguridadUsuarioFicha, idUsuario, 0, Nothing)
            Else
                formBuscar = Nothing
            End If
            NegGeneral.AbrirVentana(formBuscar, Me, Global.NEGGeneral.General.tipoFormulario.busqueda)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnAceptar.Click
        Try
            ' A fresh business object is built on each click from the current idTabla and
            ' idTablaRel, so the update targets the record now shown.
            NGPersonal = New NEGPersonal.General(idTabla, idTablaRel)

            ' ToUpper makes the table match case-insensitive, so "perBanco" and "PERBANCO" take
            ' the same branch.
            Select Case tablaRel.ToUpper()
                Case "PERBANCO"
                    ' The entry is only marked active when the box is checked. Unchecking it makes
                    ' no call here. The grid is refreshed only after an update (a refresh while a
                    ' refused new row is still being edited moves the boxes to another row).
                    If chkperbanco_7.Checked = True Then
                        NGPersonal.UpdateCasillaActiva(tablaRel.ToString, tabla.ToString)
                        RefrescarGrid()
                    End If
                Case "PERDOMICILIO"
                    ' The address tab follows the same rule as the bank tab, with its own active
                    ' box.
                    If chkperdomicilio_6.Checked = True Then
                        NGPersonal.UpdateCasillaActiva(tablaRel.ToString, tabla.ToString)
                        RefrescarGrid()
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnNuevaRela_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnNuevaRela.Click
        Try
            Select Case tablaRel.ToUpper()
                Case "PERHORARIO"
                    ' Puts the day combo on value 0. validarDatosTab refuses a shift whose
                    ' selected item has 0 in its first column, so a new shift needs a day to be
                    ' chosen first.
                    cmbperhorario_2.SelectedValue = 0
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnNuevaRela_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TDBGridBTN_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles TDBGridBTN.Click
        Try
            ' Opens the second panel, then closes it again when the current related tab's Tag is
            ' -1. A Tag of Nothing converts to 0 and leaves the panel open.
            SplitContainer3.Panel2Collapsed = False
            If CInt(JTab.TabPages.Item(tablaRel).Tag) = -1 Then SplitContainer3.Panel2Collapsed = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Overrides Function validarDatosCabecera() As Boolean
        Dim vError As String
        Const vDatosError As String = "Para poder continuar debe completar los siguientes datos : " + Chr(13) + Chr(10)
        Dim contError As Boolean
        Try
            'recogemos todos los valores del formulario para comprobarlos y ver si son correctos
            validarCABECERA = True

            ' Only an exactly empty string counts as missing, so a name of spaces passes.
            If text_1.Text = "" Then
                vError = vError + " - Nombre " + Chr(13) + Chr(10)
                contError = True
            End If

            If text_2.Text = "" Then
                vError = vError + " - Apellido 1 " + Chr(13) + Chr(10)
                contError = True
            End If

            ' With both boxes empty, the message shows the header line followed by " - Nombre "
            ' and " - Apellido 1 ", each on its own line.
            If contError = True Then
                MessageBox.Show(vDatosError + vError, "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                validarCABECERA = False
            End If
            Return validarCABECERA
        Catch ex As Exception
            ' The function's own return value is never assigned, so after a caught error it
            ' returns False.
            MessageBox.Show(ex.Message, "validarDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Overrides Function validarDatosTab() As Boolean
        Dim contError As Boolean = False
        Dim vError As String = ""
        Const vDatosError As String = "Para poder continuar debe completar los siguientes datos : " + Chr(13) + Chr(10)
        Try
            ' The business object is rebuilt here because the PERCFGAGECITA and PERHORARIO checks
            ' query it.
            NGPersonal = New NEGPersonal.General(idTabla, idTablaRel)
            'recogemos todos los valores del formulario para comprobarlos y ver si son correctos
            validarDatosTab = True

            ' There is no Case Else, so a related table not listed keeps the True set above and
            ' passes.
            Select Case tablaRel.ToUpper()
                Case "PERCFGAGECITA"
                    If cmbpercfgagecita_2.SelectedValue Is Nothing Then
                        vError = vError + " - Tipo de cita." + Chr(13) + Chr(10)
                        contError = True
                    Else
                        ' A selected item whose first column is 0 counts as no appointment type
                        ' chosen.
                        If cmbpercfgagecita_2.SelectedItem(0) = 0 Then
                            If vError.Contains(" - No puede continuar sin definir el tipo de cita.") Then

                            Else
                                vError = vError + " - Tipo de cita." + Chr(13) + Chr(10)
                                contError = True
                            End If
                        End If
                    End If

                    ' True means no other appointment configuration uses this type. Only then is
                    ' the interval count required. With no type selected, the missing type is already listed.
                    If cmbpercfgagecita_2.SelectedValue Is Nothing Then
                    ElseIf NGPersonal.ComprobarTipoCita(cmbpercfgagecita_2.SelectedItem(0).ToString) Then
                        'el tipo de cita no esta repetido -----> Comprobamos los demas datos
                        If txtpercfgagecita_3.Text = "" Then
                            vError = vError + " - Nº de intervalos a ocupar."
                            contError = True
                        End If
                    Else
                        ' Reached only when the earlier ComprobarTipoCita call returned False. The
                        ' call is repeated, and the duplicate-type message is added when it
                        ' returns False again.
                        If NGPersonal.ComprobarTipoCita(cmbpercfgagecita_2.SelectedItem(0).ToString) = False Then
                            vError = vError + " - No puede haber dos configuraciones de citas con el mismo tipo."
                            contError = True
                        End If
                    End If

                    If contError = True Then
                        MessageBox.Show(vDatosError + vError, "Comprobar Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        validarDatosTab = False
                    End If
                Case "PERHORARIO"
                    ' A missing day ends the method at once with False. The interval and free-day
                    ' checks are not run.
                    If cmbperhorario_2.SelectedValue Is Nothing Then
                        MessageBox.Show("No puede crear un turno sin definir el dia de la semana.", "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        validarDatosTab = False
                        Exit Function
                    Else
                        If cmbperhorario_2.SelectedItem(0) = 0 Then
                            MessageBox.Show("No puede crear un turno sin definir el dia de la semana.", "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            validarDatosTab = False
                            Exit Function
                        End If
                    End If

                    ' Only a day the business object reports as free goes on to the interval
                    ' checks.
                    If NGPersonal.ComprobarSiElDiaEstaLibre(cmbperhorario_2.SelectedItem(0)) Then
                        '------------------------ Comprobamos que se introduzcan todos los valores en el turno------------------------
                        'Validamos que todos los datos necesarios esten informados
                        If txtperhorario_3.Text = "" And txtperhorario_6.Text = "" Then
                            ' One filled interval box is enough. For example, "08:00" in
                            ' txtperhorario_3 with txtperhorario_6 empty passes.
                            MessageBox.Show(" No puede crear un turno sin definir un intervalo.", "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            validarDatosTab = False
                            Exit Function
                        End If
                        If cmbperhorario_2.SelectedValue Is Nothing Then
                            vError = vError + " - Día de la semana." + Chr(13) + Chr(10)
                            contError = True
                        Else
                            If cmbperhorario_2.SelectedItem(0) = 0 Then
                                vError = vError + " - Día de la semana." + Chr(13) + Chr(10)
                                contError = True
                            End If
                        End If
                        If contError = True Then
                            MessageBox.Show(vDatosError + vError, "Comprobar Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            validarDatosTab = False
                        End If
                    Else
                        ' A day that is not free returns False, and this method shows no message
                        ' for it.
                        validarDatosTab = False
                    End If
                Case "PERANEXO"
                    If cmbperanexo_5.SelectedValue Is Nothing Then
                        vError = vError + " - Sexo." + Chr(13) + Chr(10)
                        contError = True
                    End If

                    If cmbperanexo_6.SelectedValue Is Nothing Then
                        vError = vError + " - Departamento." + Chr(13) + Chr(10)
                        contError = True
                    End If

                    If cmbperanexo_9.SelectedValue Is Nothing Then
                        vError = vError + " - Categoria profesional." + Chr(13) + Chr(10)
                        contError = True
                    End If

                    ' The birth date counts as not entered when its date part equals today's. A
                    ' picker left at today's date is listed as " - Fecha de nacimiento."
                    If txtperanexo_2.Value.ToShortDateString = Date.Now.ToShortDateString Then
                        vError = vError + " - Fecha de nacimiento." + Chr(13) + Chr(10)
                        contError = True
                    End If

                    If contError = True Then
                        MessageBox.Show(vDatosError + vError, "Comprobar Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        validarDatosTab = False
                    End If

                Case "PERBANCO"
                    ' Minimum lengths are 4 for the branch, 10 for the account and 2 for the
                    ' control digit. A branch of "123" is listed as " - Sucursal."
                    If txtperbanco_9.Text = "" Or txtperbanco_9.Text.Length < 4 Then
                        vError = vError + " - Sucursal." + Chr(13) + Chr(10)
                        contError = True
                    End If
                    If txtperbanco_11.Text = "" Or txtperbanco_11.Text.Length < 10 Then
                        vError = vError + " - Cuenta." + Chr(13) + Chr(10)
                        contError = True
                    End If
                    ' A red background on the control-digit box also counts as an error, whatever
                    ' its length.
                    If txtperbanco_10.BackColor = Color.Red Or txtperbanco_10.Text = "" Or txtperbanco_10.Text.Length < 2 Then
                        vError = vError + " - Dígito de control." + Chr(13) + Chr(10)
                        contError = True
                    End If
                    If contError = True Then
                        MessageBox.Show(vDatosError + vError, "Comprobar Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        validarDatosTab = False
                    End If
                Case "PERINCIDENCIA"
                    ' A negative number in this box is reported as a start date later than the end
                    ' date. Empty or non-numeric text makes CInt throw, so control goes to the
                    ' catch block.
                    If CInt(txtperincidencia_4.Text) < 0 Then
                        contError = True
                        vError += "   - La fecha de inicio no puede ser mayor que la fecha de fin." + Chr(13) + Chr(10)
                    End If
                    If contError = True Then
                        MessageBox.Show(vDatosError + vError, "Comprobar Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        validarDatosTab = False
                    End If
            End Select
            Return validarDatosTab
        Catch ex As Exception
            ' After a caught error the function returns whatever validarDatosTab already holds.
            ' That is True if the error happened after the initial assignment, and False if it
            ' happened while building the business object.
            MessageBox.Show(ex.Message, "validarDatosTab", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

End Class
