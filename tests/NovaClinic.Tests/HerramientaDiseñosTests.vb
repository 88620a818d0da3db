Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' Los diseños de la rejilla de una tabla (001 frmHerramientaDiseños, que frmTabla abre con su GC).
''' </summary>
Public Class HerramientaDiseñosTests
    Private Const Formulario As String = "frmPruebaDiseños"

    ' La rejilla de la tabla como la tiene frmTabla: GC con su vista GV y las filas de la consulta.
    Friend Shared Function Rejilla(ByVal filas As Integer) As GridControl
        Dim dt As New DataTable
        dt.Columns.Add("idPaciente", GetType(Integer))
        dt.Columns.Add("Nombre")
        dt.Columns.Add("Telefono")
        For i As Integer = 1 To filas
            dt.Rows.Add(i, "Paciente " & i, "60000000" & i)
        Next
        Dim GC As New GridControl
        GC.MainView = New GridView With {.Name = "GV"}
        GC.DataSource = dt
        Return GC
    End Function

    Friend Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal nombre As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11" (ByVal pantalla As IntPtr, ByVal ventana As IntPtr, ByVal volver As Integer, ByVal hora As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11" (ByVal pantalla As IntPtr) As Integer
    Private Shared pantalla As IntPtr

    ' Escribe con el teclado (SendKeys, a la caja con el foco) como el usuario que pulsa en la caja y escribe
    ' sobre lo que tenía. Xvfb no tiene gestor de ventanas: la ventana recibe el foco del teclado de X como
    ' se lo daría el clic, para que Mono la tenga por activa y le lleguen las teclas.
    Friend Shared Sub Teclear(ByVal f As Form, ByVal caja As String, ByVal texto As String)
        If pantalla = IntPtr.Zero Then pantalla = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(pantalla, f.Handle, 1, IntPtr.Zero)
        XFlush(pantalla)
        Entorno.Esperar(100)
        Dim c = CType(f.Controls.Find(caja, True)(0), TextBox)
        c.Focus()
        c.SelectAll()
        SendKeys.SendWait(texto)
        Entorno.Esperar(100)
    End Sub

    Private Shared Function Abrir(ByVal idConsulta As Integer, ByVal GC As GridControl) As Form
        Entorno.Preparar()
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        Dim f As New PREHerramientaDiseñoAdvGrid.frmHerramientaDiseños(idConsulta, GC, Formulario, "", 1)
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    Private Shared Sub Guardar(ByVal f As Form, ByVal nombre As String, ByVal predefinida As Boolean)
        Teclear(f, "txtNombreDiseño", nombre)
        CType(f.Controls.Find("chkPredefinida", True)(0), CLPCheckBox.CheckBoxEx).Checked = predefinida
        Pulsar(f, "btnAceptar")
    End Sub

    <Fact>
    Public Sub GuardarRenombrarPredefinirAplicarYBorrarUnDiseño()
        Entorno.Responder(DialogResult.Yes)
        Dim GC = Rejilla(3)
        Dim GV = CType(GC.MainView, GridView)
        GV.Columns("Nombre").Visible = False
        Using f = Abrir(9101, GC)
            Pulsar(f, "TBtnNuevo")
            Guardar(f, "Sin nombre", True)
            Pulsar(f, "TBtnEditar")
            Guardar(f, "Sin nombre ni telefono", True)
        End Using
        Dim fila = Leer("SELECT idConDiseño, NombreDiseño, Diseño FROM ConDiseño WHERE idConsulta = 9101").Rows(0)
        Assert.Equal("Sin nombre ni telefono", fila("NombreDiseño"))
        ' Lo guardado es el fichero del diseño, byte a byte.
        Dim fichero = IO.Path.GetTempFileName()
        GV.SaveLayoutToXml(fichero)
        Assert.Equal(IO.File.ReadAllBytes(fichero), CType(fila("Diseño"), Byte()))
        ' Predefinido: frmTabla lo aplica al abrirse.
        Assert.Equal(CInt(fila("idConDiseño")), New NEGGeneralAdvGrid.Grid().TieneVista(1, Formulario, 9101))

        GV.Columns("Nombre").Visible = True
        Using f = Abrir(9101, GC)
            Pulsar(f, "TBtnCargarDiseño")
            Assert.False(GV.Columns("Nombre").Visible)
            Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM ConDiseño WHERE idConsulta = 9101").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ConLaTablaVaciaSeBorraElDiseñoYElPredefinidoDeOtroUsuarioSeQueda()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Call New NEGFichas.General().EjecutarSQL("INSERT INTO ConDiseño (idConDiseño, idConsulta, NombreDiseño, NombreFormulario, NombreCaso, idCfgUsuario, Predefinida) " &
                                            "VALUES (9201, 9102, 'De otro', '" & Formulario & "', '', 2, 1)", 0)
        Using f = Abrir(9102, Rejilla(0))
            Pulsar(f, "TBtnNuevo")
            Guardar(f, "Mio", True)
            Assert.True(CBool(Leer("SELECT Predefinida FROM ConDiseño WHERE idConDiseño = 9201").Rows(0)(0)))
            Pulsar(f, "TBtnEliminar")
        End Using
        Assert.Equal(0, Leer("SELECT * FROM ConDiseño WHERE idConsulta = 9102 AND idCfgUsuario = 1").Rows.Count)
    End Sub

    ' Nuevo y Cancelar no dejan fila vacía, y Eliminar borra después el diseño de la lista.
    <Fact>
    Public Sub CancelarUnNuevoNoDejaFilaYEliminarBorraElDiseñoListado()
        Entorno.Responder(DialogResult.Yes)
        Using f = Abrir(9103, Rejilla(1))
            Leer("DELETE FROM ConDiseño WHERE idConsulta = 9103 OR NombreDiseño IS NULL")
            Pulsar(f, "TBtnNuevo")
            Guardar(f, "Mio", False)
            Pulsar(f, "TBtnNuevo")
            Pulsar(f, "btnCancelar")
            Assert.Equal(0, Leer("SELECT * FROM ConDiseño WHERE NombreDiseño IS NULL").Rows.Count)
            Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM ConDiseño WHERE idConsulta = 9103").Rows.Count)
        End Using
    End Sub
End Class
