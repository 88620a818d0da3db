Imports System.Reflection
Imports Xunit

''' <summary>
''' La entrada y la ventana principal de NovaClinic.exe, con sus instancias por defecto
''' (My.Forms), como las usa el programa.
''' </summary>
Public Class InicioTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so Entorno.Responder receives
    ''' DialogResult.Yes before every test runs.
    ''' </summary>
    Public Sub New()
        Entorno.Responder(DialogResult.Yes)
    End Sub

    ''' <summary>
    ''' Reads the non-public shared Forms property of NovaClinic.My.MyProject, then the property
    ''' named nombre on that object, so the test works on the same default instance the program
    ''' reaches through My.Forms. A misspelt name makes GetProperty return Nothing, and the call
    ''' then fails with NullReferenceException.
    ''' </summary>
    Private Shared Function Instancia(ByVal nombre As String) As Form
        Dim proyecto = GetType(NovaClinic.frmLogin).Assembly.GetType("NovaClinic.My.MyProject")
        Dim formularios = proyecto.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(formularios.GetType.GetProperty(nombre).GetValue(formularios), Form)
    End Function

    ''' <summary>
    ''' Each call goes back through Instancia instead of keeping a reference, so it always yields
    ''' the instance that My.Forms currently hands out.
    ''' </summary>
    Private Shared Function Menu() As NovaClinic.MenuMdi
        Return CType(Instancia("MenuMdi"), NovaClinic.MenuMdi)
    End Function

    ''' <summary>
    ''' Find with True also searches nested containers. Indexing (0) throws when no control has that
    ''' name. The result is Object, so callers reach Text, Visible or PerformClick through late
    ''' binding.
    ''' </summary>
    Private Shared Function Ctl(ByVal f As Control, ByVal nombre As String) As Object
        Return f.Controls.Find(nombre, True)(0)
    End Function

    ''' <summary>
    ''' Shows the login, fills both boxes and presses Aceptar, waiting on both sides of the click.
    ''' The form is returned so that callers can check whether it was disposed, which is what a
    ''' successful login does in EntrarYRecorrerElMenu.
    ''' </summary>
    Private Shared Function Entrar(ByVal usuario As String, ByVal clave As String) As Form
        Dim login = Instancia("frmLogin")
        login.Show()
        Entorno.Esperar()
        Ctl(login, "TextBoxEx1").Text = usuario
        Ctl(login, "TextBoxEx2").Text = clave
        Ctl(login, "btnAceptar").PerformClick()
        Entorno.Esperar()
        Return login
    End Function

    Private Shared Sub Pulsar(ByVal boton As String)
        ' The menu's buttons are pages of krBotonesMDI, so selecting a page is how a button press
        ' is simulated.
        Menu.krBotonesMDI.SelectedPage = Menu.krBotonesMDI.Pages(boton)
        Entorno.Esperar()
    End Sub

    ' El login rehace gest_bd.cfg con la base de seguridad NC_ACCESO: se deja como lo esperan las demás pruebas.
    Private Shared Sub Salir()
        ' ToList takes a copy first, because disposing a form removes it from OpenForms while the
        ' loop is still walking it.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
        Entorno.Preparar()
    End Sub

    <Fact>
    Public Sub EntradaConServidoresBasesDeDatosYEnlaces()
        Dim login = Instancia("frmLogin")
        login.Show()
        Entorno.Esperar()
        Assert.Equal("127.0.0.1,14333", Ctl(login, "cmbServidor").Text)
        Assert.Equal("Policlínicas", Ctl(login, "cmbBBDD").Text)
        ' The third line of gest_bd.cfg already names the security database as soon as the login
        ' form is shown.
        Assert.Equal("NC_ACCESO", IO.File.ReadAllLines(IO.Path.Combine(Entorno.Carpeta, "gest_bd.cfg"))(2))
        Assert.True(Ctl(login, "lblTalleZoWeb").Visible)
        ' El enlace abre la web del proveedor con el programa del sistema, que aquí no hay.
        Dim clic = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' OnClick is protected, so it is invoked by reflection, and the exception it raises
        ' arrives wrapped in TargetInvocationException.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Function() clic.Invoke(Ctl(login, "lblSoltetixWeb"), {EventArgs.Empty}))
        Assert.IsType(Of System.ComponentModel.Win32Exception)(ex.InnerException)
        Salir()
    End Sub

    <Fact>
    Public Sub EntrarYRecorrerElMenu()
        ' Clearing first keeps messages from earlier tests out of the count below.
        Entorno.Mensajes.Clear()
        Entrar("", "")
        Entrar("ADMIN", "MAL")
        ' The empty credentials and the wrong password each add one rejection message, which gives
        ' two.
        Assert.Equal(2, Entorno.Mensajes.Where(Function(m) m.Contains("no son correctos")).Count)

        ' Lower case is accepted here, while the other tests log in with ADMIN.
        Dim login = Entrar("admin", "admin")
        Assert.True(login.IsDisposed)
        Assert.True(Menu.Visible)
        Assert.Equal({"Agenda", "Pacientes", "Tratamientos", "Facturación", "Configuración", "Administración", "Ventana"}, Menu.krHorizontal.Pages.Cast(Of Object).Select(Function(p) CStr(p.Text)).ToArray)
        Assert.Equal("1", Menu.dtSeguridadUsuario.Select("NombreInterno = 'opCfgContador_T_General'")(0)("Crear").ToString)
        Assert.StartsWith("TMP1", Menu.TablaTemporal)

        Menu.krHorizontal.SelectedPage = Menu.krHorizontal.Pages("mnuConfiguracion")
        Entorno.Esperar()
        Dim visibles = Menu.NavBar.Groups.Cast(Of DevExpress.XtraNavBar.NavBarGroup).Where(Function(g) g.Visible).Select(Function(g) g.Name).ToArray
        Assert.Equal({"grpPersonalEmpresa", "grpParametros"}, visibles)
        Salir()
    End Sub

    <Fact>
    Public Sub CancelarTerminaSinVentanaPrincipal()
        Dim login = Instancia("frmLogin")
        login.Show()
        Entorno.Esperar()
        Ctl(login, "btnCancelar").PerformClick()
        Entorno.Esperar()
        Assert.True(login.IsDisposed)
        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
        Salir()
    End Sub

    <Fact>
    Public Sub AbrirTablaBotonesYCerrar()
        Entrar("ADMIN", "ADMIN")
        Dim contadores = Menu.NavBar.Groups("grpParametros").ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink).First(Function(l) l.ItemName = "opCfgContador_T_General")
        ' A second click on the same link leaves exactly one CfgContador_T_General child, as the
        ' Single check shows.
        contadores.PerformClick()
        contadores.PerformClick()
        Dim tablas = Menu.MdiChildren.Where(Function(f) f.Name = "CfgContador_T_General").ToList
        Assert.Single(tablas)
        Assert.True(Menu.PNuevo.Enabled)

        Pulsar("PNuevo")
        Dim ficha = Menu.MdiChildren.FirstOrDefault(Function(f) f.Name = "CfgContador_F_General")
        Assert.NotNull(ficha)
        ' While the ficha is open the button strip stays disabled, and it is enabled again once
        ' the ficha closes.
        Assert.False(Menu.krBotonesMDI.Enabled)
        Ctl(ficha, "TBtnCerrar").PerformClick()
        Entorno.Esperar()
        Assert.True(Menu.krBotonesMDI.Enabled)

        ' The first PCerrar closes the open table. With no children left, the second one closes
        ' the main window itself.
        Pulsar("PCerrar")
        Assert.Empty(Menu.MdiChildren)
        ' The reference is taken before closing, because once the window is disposed, Menu() may
        ' return a different instance.
        Dim principal = Menu()
        Pulsar("PCerrar")
        Assert.True(principal.IsDisposed)
        Salir()
    End Sub

    <Fact>
    Public Sub BandejaYCambiarDeUsuario()
        Entrar("ADMIN", "ADMIN")
        Entorno.Mensajes.Clear()
        ' Items are reached by position: 2 shows the about message, 5 sets ocultarMinimizado, 0
        ' brings the hidden window back and 4 changes user.
        Menu.ContextMenu1.MenuItems(2).PerformClick()
        Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Acerca de"))
        Menu.ContextMenu1.MenuItems(5).PerformClick()
        Assert.True(Menu.ocultarMinimizado)
        Menu.Hide()
        Menu.ContextMenu1.MenuItems(0).PerformClick()
        Entorno.Esperar()
        Assert.True(Menu.Visible)

        Dim tabla = Menu.TablaTemporal
        Menu.ContextMenu1.MenuItems(4).PerformClick()
        Entorno.Esperar()
        Assert.False(Menu.Visible)
        Assert.True(Instancia("frmLogin").Visible)
        ' Changing user hides the menu, shows the login again and removes the temporary table, so
        ' the lookup in sysobjects finds no rows.
        Assert.Empty(Leer("SELECT name FROM sysobjects WHERE name = '" & tabla & "'").Rows)
        Entrar("ADMIN", "ADMIN")
        Assert.True(Menu.Visible)
        Assert.Equal(7, Menu.krHorizontal.Pages.Count)
        Salir()
    End Sub

    ' La ventana principal se cierra con una ficha abierta, aunque se esté editando su Anexo de números vacíos.
    <Fact>
    Public Sub SalirConUnaFichaAbierta()
        Entrar("ADMIN", "ADMIN")
        Menu.NavBar.Groups("grpPersonalEmpresa").ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink).First(Function(l) l.ItemName = "opPersonal_T_General").PerformClick()
        Dim tabla As Object = Menu.MdiChildren.Single
        ' Late binding on tabla reaches GV, whose focused row becomes the position of 1500 in the
        ' list Entorno.Filas returns.
        tabla.GV.FocusedRowHandle = Entorno.Filas(tabla).IndexOf(1500)
        Pulsar("PModificar")
        Dim ficha = Menu.MdiChildren.First(Function(f) f.Name = "Personal_F_General")
        Ctl(ficha, "TBtnEditar").PerformClick()
        Dim principal = Menu()
        ' Close is called while the ficha is in edit mode, and the test then expects the main
        ' window to end up disposed.
        principal.Close()
        Entorno.Esperar()
        Assert.True(principal.IsDisposed)
        Salir()
    End Sub
End Class
