''' <summary>
''' Login form built on the base PRELogin form. On load it runs the updater. Accept looks up the
''' user's id by name and password, then builds a per-session temporary table name, has MenuMdi load
''' that user's menus into it, shows MenuMdi and closes the login. Cancel closes MenuMdi.
''' </summary>
Public Class frmLogin
    Inherits PRELogin.frmLogin

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim update As New NEGUpdater.General
            ' The updater runs before anyone logs in. A failure only shows its message, so the
            ' form still opens.
            update.actualizarSistema(Me, My.Application.CommandLineArgs)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmLogin_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            Call MenuMdi.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            MenuMdi.tablaTEMPeliminada = False
            lblMensaje.Text = "Comprobando información del usuario ..."

            ' Single quotes in the typed text are doubled so the values stay inside the SQL string
            ' literals.
            dtUsuario = negocioFichas.EjecutarSelect(" SELECT idCfgUsuario " & _
                                             " FROM CfgUsuario " & _
                                             " WHERE (Usuario = '" & Replace(TextBoxEx1.Text, "'", "''") & " ') AND " & _
                                             " (Password='" & Replace(TextBoxEx2.Text, "'", "''") & "') ", NEGGeneral.General.tipoAcceso.usuario)

            ' No matching row means a wrong name or password. It exits before MenuMdi gets a table
            ' name or user id.
            If dtUsuario.Rows.Count <= 0 Then
                MessageBox.Show("El nombre de usuario o la contraseña no son correctos", "Aceptar Login", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            lblMensaje.Text = "Cargando permisos del usuario ..."
            ' The name is "TMP", then the id, then the short date with "/" removed, then "_" and
            ' the short time with ":" removed. For id 7 it starts "TMP7", and the rest depends on
            ' the culture's date format.
            MenuMdi.TablaTemporal = "TMP" & dtUsuario.Rows(0).Item("idCfgUsuario").ToString & Replace(Date.Now.ToShortDateString, "/", "") & "_" & Replace(Date.Now.ToShortTimeString, ":", "")
            MenuMdi.CargarDatosMenus(dtUsuario.Rows(0).Item("idCfgUsuario"), MenuMdi.TablaTemporal)

            lblMensaje.Text = "Creando menu personalizado..."

            MenuMdi.idUsuario = dtUsuario.Rows(0).Item("idCfgUsuario")

            lblMensaje.Text = "Iniciando NovaGold ..."

            MenuMdi._opcionMenu = ""
            ' MenuMdi is shown before the login is closed.
            MenuMdi.Show()
            MenuMdi.cerrarLogin(Me)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Aceptar Login", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
