' Opens a search window for a named table and checks the four parts of a bank account typed on the
' company form. LanzarVentanaBusqueda records the table name in casoBusqueda, builds an FRMBuscar
' hosted where the pressed button sits, and opens it as a child window. comprobacionDatosBancarios
' checks the entity, branch, control digit and account boxes in that order. It stops at the first
' wrong length with a message and sets validarCuenta to False, and calls DC only when all four
' lengths match.
Imports NEGFichas
Imports NEGEmpresa
Imports System.Data.Odbc
Imports System.Data.SqlClient
Partial Public Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try
            ' The table name is kept in the form field casoBusqueda, which outlives this call,
            ' before the window is built.
            casoBusqueda = nombretabla
            Dim fbuscar As PREHerramientaBuscar.FRMBuscar
            ' The button's parent picks the host: a splitter panel uses SplitContainer2 and passes
            ' an extra True argument, while a Janus tab page uses JTab.
            If TypeOf boton.Parent Is SplitterPanel Then
                fbuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, Me.SplitContainer2, tablaRel, dtSeguridadUsuarioFicha, CInt(idUsuario), True, 0, Nothing)
            ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
                fbuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, Me.JTab, tablaRel, dtSeguridadUsuarioFicha, CInt(idUsuario), 0, Nothing)
            Else
                ' For any other parent, fbuscar stays Nothing and that is what AbrirVentana
                ' receives.
                fbuscar = Nothing
            End If
            Me.NEGGeneral.AbrirVentana(fbuscar, Me, Global.NEGGeneral.General.tipoFormulario.Hijo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub comprobacionDatosBancarios(Optional ByVal dnd As String = "")
        Try

            ' When all four boxes are empty and dnd is "M", the method returns with no check or
            ' message; for any other dnd, the same length checks as the Else branch still run.
            If txtempbanco_2.Text = "" And txtempbanco_3.Text = "" And txtempbanco_4.Text = "" And txtempbanco_5.Text = "" Then

                Select Case dnd
                    Case "M"
                        Return
                End Select

                ' Each part needs an exact length of 4, 4, 2 and 10 characters, so an entity of
                ' "123" or "12345" fails here. Only the first failing part is reported, and this
                ' method sets validarCuenta to False but never to True.
                If txtempbanco_2.Text.Length < 4 Or txtempbanco_2.Text.Length > 4 Then

                    MessageBox.Show("La entidad " & " ha de ser de 4 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_3.Text.Length < 4 Or txtempbanco_3.Text.Length > 4 Or txtempbanco_3.Text = "" Then

                    MessageBox.Show("El numero de sucursal " & " ha de ser de 4 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_4.Text.Length < 2 Or txtempbanco_4.Text.Length > 2 Or txtempbanco_4.Text = "" Then

                    MessageBox.Show("El numero de Dígito de Control " & "ha de ser de 2 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_5.Text.Length < 10 Or txtempbanco_5.Text.Length > 10 Or txtempbanco_5.Text = "" Then

                    MessageBox.Show("El numero de Cuenta " & "ha de ser de 10 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                Else

                    ' DC is reached only when every part has its exact length.
                    Call DC()

                End If
            Else

                If txtempbanco_2.Text.Length < 4 Or txtempbanco_2.Text.Length > 4 Then

                    MessageBox.Show("La entidad " & " ha de ser de 4 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_3.Text.Length < 4 Or txtempbanco_3.Text.Length > 4 Or txtempbanco_3.Text = "" Then

                    MessageBox.Show("El numero de sucursal " & " ha de ser de 4 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_4.Text.Length < 2 Or txtempbanco_4.Text.Length > 2 Or txtempbanco_4.Text = "" Then

                    MessageBox.Show("El numero de Dígito de Control " & "ha de ser de 2 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                ElseIf txtempbanco_5.Text.Length < 10 Or txtempbanco_5.Text.Length > 10 Or txtempbanco_5.Text = "" Then

                    MessageBox.Show("El numero de Cuenta " & "ha de ser de 10 cifras.", "Comprobación Datos Bancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    validarCuenta = False

                Else

                    Call DC()

                End If

            End If


            Exit Sub
        Catch ex As Exception
            ' Errors are shown in a message box with the method name as its caption and are not
            ' rethrown.
            MessageBox.Show(ex.Message, "comprobacionDatosBancarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
