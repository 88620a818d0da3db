' The application's main MDI window opens child windows from a navigation bar and links its own
' showing, hiding and closing to the login form. A link click reads the shared TipoForm and
' NombreForm values and asks EstaAbierto whether a matching window is already open. If one is,
' that window is brought forward; if not, a new one is built by reflection from a class in the
' running assembly. Table windows get their query, security table, user and configuration id
' before the grid refresh, and their record open and close events are wired to handlers here. The
' last pressed button, TBtnPulsado, decides whether hiding shows the login again or closing also
' closes it.
Imports System.Reflection
Imports DevExpress.XtraNavBar
Imports System.ComponentModel

Public Class MenuMdi

#Region " Eventos Menu MDI "

    ''' <summary>
    ''' Restores only while the login form is hidden, then shows the window maximized and activates
    ''' it.
    ''' </summary>
    Public Overrides Sub Restaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If frmLogin.Visible = False Then
                Show()
                WindowState = FormWindowState.Maximized
                Activate()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Restaurar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub NavBar_LinkClicked2(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        Try

            ' The window kind comes from the shared TipoForm, not from the clicked link: 2 and 7
            ' are table windows, 6 is an action window, and 3, 4 and 5 do nothing here.
            Select Case CInt(TipoForm)

                Case 2, 7           'Tabla
                    ' Mid starting at 3 drops the first two characters of the link's item name, so
                    ' "abXyz" gives "Xyz".
                    NombreForm = Mid(e.Link.ItemName, 3)
                    NumFormularioAbrir = EstaAbierto(NombreForm)

                    If NumFormularioAbrir >= 0 Then ' Pulso dos veces en el link

                        ' The table is already open, so this looks for its single-record window,
                        ' named with the singular from DameNombres. If that is open, it is brought
                        ' forward and the MDI buttons are disabled; otherwise the table itself
                        ' comes forward.
                        Dim NumFormularioFicha As Integer = EstaAbierto(NEGGeneral.DameNombres(NombreForm, Global.NEGGeneral.General.tipNombre.singular))

                        If NumFormularioFicha >= 0 Then
                            AbrirFormulario(NumFormularioFicha)
                            krBotonesMDI.Enabled = False
                        Else : AbrirFormulario(NumFormularioAbrir)
                        End If
                    Else
                        CrearFormularioTabla(IDCfgCampo, TipoForm)
                    End If


                Case 6              'Directamente un Formulario, ser valor los valores Activado, Desactivado, Cerrar..........
                    krBotonesMDI.Enabled = True
                    NombreForm = e.Link.ItemName
                    NumFormularioAbrir = EstaAbierto(NombreForm)
                    ' EstaAbierto returns a non-negative index for an open window and a negative
                    ' value when there is none.
                    If NumFormularioAbrir >= 0 Then ' Pulso dos veces en el link
                        AbrirFormulario(NumFormularioAbrir)
                    Else
                        CrearFormularioEjecutarAccion(IDCfgCampo)
                    End If

                Case 3, 4, 5

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "NavBar_LinkClicked2", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a window from the class named NombreForm in this assembly. The listed names are
    ''' opened as plain forms; any other name must be castable to PREFormTablaAdvGrid.frmTabla.
    ''' </summary>
    Private Sub CrearFormularioTabla(ByVal pidCfgCampo As Integer, ByVal TipoForm As String)
        Try
            Dim FTabla
            If TipoForm = "7" Then
                FTabla = New PREFormTablaAdvGrid.frmTabla
            End If

            Dim myForm As New Form
            Select Case NombreForm.ToLower
                Case "calidadpersonal_t_general", "tipos_t_general", "frmplantilla", "frmdocumento", "agenda_t_comunicacion", "alventa_f_tpv"
                    ' With Nothing as the assembly name, CreateInstance looks in the calling
                    ' assembly. The type name is the assembly name plus "." plus NombreForm, so
                    ' the class must sit directly under that namespace.
                    myForm = Activator.CreateInstance(Nothing, My.Application.Info.AssemblyName.ToString & "." & NombreForm).Unwrap()


                Case Else
                    'Crear un Formulario de Tabla con el nombreForm en la DLL del proyecto
                    FTabla = CType(Activator.CreateInstance(Nothing, My.Application.Info.AssemblyName.ToString & "." & NombreForm).Unwrap(), PREFormTablaAdvGrid.frmTabla)
                    ' A negative id from TieneConsulta leads to the modal query window, and the
                    ' temporary query id it leaves is used instead.
                    FTabla.idConsulta = TieneConsulta()
                    If FTabla.idConsulta < 0 Then
                        Dim frmConsulta As New PREGestionConsultasAdvGrid.PREConsultasAdvGrid(FTabla.Name, False, idUsuario, TablaTemporal, FTabla.GC, 0)
                        frmConsulta.ShowDialog()
                        FTabla.idConsulta = frmConsulta.idConsultaTMP
                    End If
                    FTabla.NombreForm = NombreForm
                    ' The shared security table is renamed to TablaTemporal before the window
                    ' receives it.
                    dtSeguridadUsuario.TableName = TablaTemporal
                    Dim tipo As Type = FTabla.GetType()
                    ' The method, event and property handles taken by reflection are kept in
                    ' class-level fields.
                    mi = tipo.GetMethod("RefrescarGridDesdeFicha")
                    Dim ei As EventInfo = tipo.GetEvent("Event_Ficha_Abierta")
                    mi2 = FTabla.GetType.GetMethod("GC_DoubleClick")
                    pInfo = FTabla.GetType.GetProperty("estadoFicha")

                    ' Record windows opened or closed inside the table raise these events, so the
                    ' MDI buttons follow their state.
                    AddHandler DirectCast(FTabla, PREFormTablaAdvGrid.frmTabla).Event_Ficha_Cerrada, AddressOf MetodoFichaCerrada
                    AddHandler DirectCast(FTabla, PREFormTablaAdvGrid.frmTabla).Event_Ficha_Abierta, AddressOf DesactivarBotonesMdi

                    FTabla.DtSeguridad = dtSeguridadUsuario
                    FTabla.idUsuario = idUsuario
                    FTabla.idCfgCampo = pidCfgCampo
                    ' The grid refresh comes last, after the query, security data, user and
                    ' configuration id are set.
                    FTabla.RefrescarGrid()
            End Select


            ' This list repeats the name list above so the window opened is the one that was
            ' built; both lists must match.
            Select Case NombreForm.ToLower
                Case "calidadpersonal_t_general", "tipos_t_general", "frmplantilla", "frmdocumento", "agenda_t_comunicacion", "alventa_f_tpv"
                    NEGGeneral.AbrirVentana(myForm, Me, 0)
                Case Else
                    NEGGeneral.AbrirVentana(FTabla, Me, 0)
            End Select


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Crear Formulario Tabla", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CrearFormularioEjecutarAccion(ByVal idCfgCampo As Integer)
        Try

            Dim FAccionAdvGrid As New PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid
            ' The window that is opened is the one created by reflection from NombreForm, so that
            ' class must be assignable to frmEjecutarAccionAdvGrid.
            FAccionAdvGrid = Activator.CreateInstance(Nothing, My.Application.Info.AssemblyName.ToString & "." & NombreForm).Unwrap()
            FAccionAdvGrid.NombreForm = NombreForm
            FAccionAdvGrid.idUsuario = idUsuario
            FAccionAdvGrid.idCfgCampo = idCfgCampo
            ActivarBotonesMdi(True, False, False, False)
            NEGGeneral.AbrirVentana(FAccionAdvGrid, Me, 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Crear Formulario Ejecutar Accion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub MenuMdi_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try

            ' When the window is hidden after the change-user button, the login form is shown
            ' again unless the window is minimized.
            If Not Me.Visible Then
                Select Case TBtnPulsado.ToUpper
                    Case "PCAMBIARUSUARIO"
                        If Me.WindowState <> FormWindowState.Minimized Then
                            frmLogin.Visible = True
                        End If

                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MenuMdi_VisibleChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub MnuMdi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Only the PCERRAR button also closes the login form when this window closes.
            Select Case TBtnPulsado.ToUpper
                Case "PCERRAR"
                    frmLogin.Close()
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MnuMdi_Closing", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Public Sub New()

        Try
            InitializeComponent()
            ' The icon and background paths from frmLogin are joined to the application directory.
            ' A missing file goes to the message box, and the later steps, including setting
            ' APLICACION, are skipped.
            Me.Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & frmLogin.rutaicono)
            Me.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & frmLogin.rutafondo)
            Me.BackgroundImageLayout = ImageLayout.Stretch

            APLICACION = My.Application.Info.AssemblyName

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sub New", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub cerrarLogin(ByVal pfrmLogin As Form)
        Try
            ' Errors from closing the given form are shown in a message box and not raised.
            pfrmLogin.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cerrarLogin", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
