Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Lo común de las pruebas: gest_bd.cfg como lo deja el login (datos y seguridad en la base de
''' datos de la clínica) y las cajas de mensajes y diálogos modales, que se contestan solos.
''' </summary>
Public Module Entorno

    Public ReadOnly Property Carpeta As String
        Get
            Return Path.GetDirectoryName(GetType(Entorno).Assembly.Location)
        End Get
    End Property

    ''' <summary>Deja gest_bd.cfg como tras entrar en NC_POLICLINICAS_CD.</summary>
    Public Sub Preparar()
        Dim servidor As String = File.ReadAllLines(Path.Combine(Carpeta, "$gest_bd.cfg"))(0)
        File.WriteAllText(Path.Combine(Carpeta, "gest_bd.cfg"), servidor & vbCrLf & "NC_POLICLINICAS_CD" & vbCrLf & "NC_POLICLINICAS_CD")
    End Sub

    Private _datos As NEGFichas.General

    ''' <summary>Lecturas y escrituras de las pruebas en la base de datos de la clínica.</summary>
    Public ReadOnly Property Datos As NEGFichas.General
        Get
            If _datos Is Nothing Then
                Preparar()
                _datos = New NEGFichas.General
            End If
            Return _datos
        End Get
    End Property

    Public Function Leer(ByVal sql As String) As DataTable
        Return Datos.EjecutarSelect(sql)
    End Function

    ''' <summary>Texto de cada caja de mensajes contestada ("título: mensaje").</summary>
    Public Mensajes As New List(Of String)

    Private respuesta As DialogResult = DialogResult.OK
    Private acciones As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents reloj As Timer

    ''' <summary>Contesta con la respuesta dada cada caja de mensajes que se abra a partir de ahora.</summary>
    Public Sub Responder(Optional ByVal r As DialogResult = DialogResult.OK)
        respuesta = r
        If reloj Is Nothing Then
            reloj = New Timer With {.Interval = 100}
            reloj.Start()
        End If
    End Sub

    ''' <summary>Cuando se abra un formulario que cumpla la condición, ejecuta la acción una vez.</summary>
    Public Sub Cuando(ByVal condicion As Func(Of Form, Boolean), ByVal accion As Action(Of Form))
        acciones.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(condicion, accion))
        Responder(respuesta)
    End Sub

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim texto = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                Mensajes.Add(f.Text & ": " & Convert.ToString(texto))
                f.DialogResult = respuesta
            Else
                For Each a In acciones.ToList
                    If f.Visible AndAlso a.Key.Invoke(f) Then
                        acciones.Remove(a)
                        a.Value.Invoke(f)
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Deja correr los mensajes de Windows Forms durante el tiempo dado.</summary>
    Public Sub Esperar(Optional ByVal ms As Integer = 300)
        Dim fin = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
    Public Function Campo(ByVal f As Control, ByVal nombre As String) As Control
        Return f.Controls.Find(nombre, True)(0)
    End Function

    Public Sub Pulsar(ByVal f As Control, ByVal boton As String)
        CType(Campo(f, boton), Button).PerformClick()
        Esperar(100)
    End Sub

    ' Como MenuMDI.CrearEnsambladoTabla para una entrada sin CargaTabla: el frmTabla genérico con la consulta predefinida del usuario 1.
    Public Function AbrirTabla(ByVal mdi As Form, ByVal nombre As String, ByVal idCfgCampo As Integer, ByVal tipoFormulario As String) As Object
        Preparar()
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUEBAS", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPPRUEBAS"
        Dim tabla As Object = Activator.CreateInstance(Reflection.Assembly.LoadFrom(Path.Combine(Carpeta, "PREFormTablaAdvGrid.dll")).GetType("PREFormTablaAdvGrid.frmTabla"))
        tabla.idConsulta = CInt(Leer("SELECT idConsulta FROM Consulta WHERE idUsuario = 1 AND NombreForm = '" & nombre & "' AND Predefinida = 1").Rows(0)(0))
        tabla.Name = nombre
        tabla.NombreForm = nombre
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = 1
        tabla.idCfgCampo = idCfgCampo
        tabla.RefrescarGrid()
        tabla.tipoFormulario = tipoFormulario
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Esperar()
        Return tabla
    End Function

    ' MDI Nuevo (Llamada_GC_DoubleClick_Tabla) o doble clic en la fila del id dado: la ficha de la tabla, de DLLEXTERNAS.
    Public Function AbrirFicha(Of T As Form)(ByVal tabla As Object, Optional ByVal id As Integer = 0) As T
        If id = 0 Then
            tabla.estadoFicha = "PNuevo"
            tabla.GC_DoubleClick(Nothing, Nothing)
        Else
            tabla.estadoFicha = "PModificar"
            tabla.GV.FocusedRowHandle = Filas(tabla).IndexOf(id)
            tabla.GC_DoubleClick(tabla.GC, EventArgs.Empty)
        End If
        Esperar()
        Return CType(tabla.MdiParent, Form).MdiChildren.OfType(Of T).Single
    End Function

    ' Los ids que lista la tabla (primera columna de su consulta).
    Public Function Filas(ByVal tabla As Object) As List(Of Integer)
        Return CType(tabla.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function
End Module
