Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms
Imports C1.Win.C1TrueDBGrid
Imports Xunit

''' <summary>
''' Permisos, grupos y usuarios (022 FRMAccesos); plantillas de Word y documentos (015
''' FRMPlantillas, FRMDocumento); avisos de agenda de las pestañas de las fichas (046).
''' </summary>
Public Class AdministracionTests

    Private Shared Sub DobleClic(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Esperar(100)
    End Sub

    Private Shared Function Rejilla(ByVal f As Control, ByVal nombre As String) As C1TrueDBGrid
        Return CType(Campo(f, nombre), C1TrueDBGrid)
    End Function

    ' Pone la celda actual de la rejilla en la fila cuyo campo clave vale id y en la columna dada, como un clic.
    Private Shared Sub Celda(ByVal grid As C1TrueDBGrid, ByVal clave As String, ByVal id As Integer, ByVal columna As String)
        Dim fila = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(clave)) = id)
        Dim vista = grid.Controls.OfType(Of DataGridView).First
        vista.CurrentCell = vista.Rows(fila).Cells(vista.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = columna).Index)
        Esperar(100)
    End Sub

    Private Shared Function Ids(ByVal sql As String) As List(Of Integer)
        Return Leer(sql).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ' Lo que el usuario ve en el menú al volver a entrar (NEGMenuMDI.CargarSeguridad): las entradas de la NavBar.
    Private Shared Function Menu(ByVal idUsuario As Integer) As List(Of String)
        Dim nav As New DevExpress.XtraNavBar.NavBarControl
        Call New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUEBASA1", nav, idUsuario)
        Return nav.Items.Cast(Of DevExpress.XtraNavBar.NavBarItem).Select(Function(i) i.Name).ToList
    End Function

    Private Shared Sub Nodo(ByVal f As Form, ByVal ParamArray camino() As Integer)
        Dim arbol = CType(Campo(f, "TRProgramas"), TreeView)
        Dim nodos = arbol.Nodes
        For Each id In camino
            arbol.SelectedNode = nodos.Cast(Of TreeNode).First(Function(n) CInt(n.Tag) = id)
            Esperar(100)
            nodos = arbol.SelectedNode.Nodes
        Next
    End Sub

    ' El Ver dado a una entrada para un grupo pasa a sus subentradas y sale en el menú de sus usuarios al volver
    ' a entrar; quitado, desaparece. Para un usuario, sus permisos y la cascada van a CfgRUsuCam con su id.
    <Fact>
    Public Sub PermisosDeGrupoYDeUsuarioEnCascadaHastaElMenu()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1090, 'PRUEBA A1')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1090, 'PRUEBAA1', 'X')")
        Datos.EjecutarSQL("INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1090, 1090, 1090)")
        ' La pestaña (bajo la raíz menuhorizontal) se da aquí; la prueba empieza en sus entradas.
        Datos.EjecutarSQL("INSERT INTO CfgRGruCam (idCfgGrupo, idCfgCampo, Ver) VALUES (1090, 6, 1)")
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1090
            Nodo(f, 0, 6)
            Dim permisos = Rejilla(f, "TDBGPermisos")
            Celda(permisos, "idCfgCampo", 62, "Ver")
            DobleClic(permisos)
            Assert.Equal({62, 621, 622}, Ids("SELECT idCfgCampo FROM CfgRGruCam WHERE idCfgGrupo = 1090 AND Ver = 1 AND idCfgCampo <> 6 ORDER BY idCfgCampo"))
            Assert.Contains("PREGestionDocumental.FRMPlantillas", Menu(1090))

            ' Dar Crear a un usuario da también Ver, en su tabla y en cascada.
            CType(Campo(f, "rbUsuario"), RadioButton).Checked = True
            CType(Campo(f, "cmbUsuariosGrupoAccesos"), ComboBox).SelectedValue = 1090
            Nodo(f, 0, 6)
            Celda(permisos, "idCfgCampo", 61, "Crear")
            DobleClic(permisos)
            Assert.Equal({61, 611}, Ids("SELECT idCfgCampo FROM CfgRUsuCam WHERE idCfgUsuario = 1090 AND Crear = 1 AND Ver = 1 ORDER BY idCfgCampo"))
            Assert.Contains("PREAccesosUsuarios.FRMAccesos", Menu(1090))

            ' Quitar el Ver del grupo quita los demás permisos y los de las subentradas (la rejilla se recarga al
            ' elegir otra entrada del árbol).
            CType(Campo(f, "rbTodoElGrupo"), RadioButton).Checked = True
            Nodo(f, 0, 5)
            Nodo(f, 0, 6)
            Celda(permisos, "idCfgCampo", 62, "Ver")
            DobleClic(permisos)
            Assert.Empty(Ids("SELECT idCfgCampo FROM CfgRGruCam WHERE idCfgGrupo = 1090 AND Ver = 1 AND idCfgCampo <> 6"))
            Assert.DoesNotContain("PREGestionDocumental.FRMPlantillas", Menu(1090))
        End Using
    End Sub

    ' La página "Gestion Usuarios / Grupos".
    Private Shared Sub Gestion(ByVal f As Form)
        Dim nav = CType(Campo(f, "krNavAccesos"), ComponentFactory.Krypton.Navigator.KryptonNavigator)
        nav.SelectedPage = nav.Pages(1)
        Esperar()
    End Sub

    ' Un grupo nuevo sin nombre se rechaza con su mensaje; con nombre y departamento se guarda, se modifica y
    ' se elimina.
    <Fact>
    Public Sub GrupoNuevoModificadoYEliminado()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("INSERT INTO TipDepartamento (idTipDepartamento, DesTipDepartamento) VALUES (1002, 'PRUEBA A2'), (1003, 'PRUEBA A2 BIS')")
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            Gestion(f)
            Pulsar(f, "KrNuevoGrupo")
            Dim id = CInt(Campo(f, "txtIDGrupo").Text)
            Pulsar(f, "KrAceptarGrupo")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("txtNombreGrupo: Este campo es obligatorio"))
            Campo(f, "txtNombreGrupo").Text = "PRUEBA A2"
            CType(Campo(f, "cmbDepartamento"), ComboBox).SelectedValue = 1002
            Pulsar(f, "KrAceptarGrupo")
            Dim fila = Leer("SELECT Nombre, idTipDepartamento FROM CfgGrupo WHERE idCfgGrupo = " & id).Rows(0)
            Assert.Equal({"PRUEBA A2", "1002"}, {fila(0).ToString, fila(1).ToString})

            Dim grupos = CType(Campo(f, "cmbGruposGestion"), ComboBox)
            grupos.SelectedValue = id
            Pulsar(f, "krModificarGrupo")
            Assert.Equal("PRUEBA A2", Campo(f, "txtNombreGrupo").Text)
            Assert.Equal(1002, CInt(CType(Campo(f, "cmbDepartamento"), ComboBox).SelectedValue))
            Campo(f, "txtNombreGrupo").Text = "PRUEBA A2 BIS"
            CType(Campo(f, "cmbDepartamento"), ComboBox).SelectedValue = 1003
            Pulsar(f, "KrAceptarGrupo")
            fila = Leer("SELECT Nombre, idTipDepartamento FROM CfgGrupo WHERE idCfgGrupo = " & id).Rows(0)
            Assert.Equal({"PRUEBA A2 BIS", "1003"}, {fila(0).ToString, fila(1).ToString})

            grupos.SelectedValue = id
            Pulsar(f, "KrEliiminarGrupo")
            Assert.Empty(Ids("SELECT idCfgGrupo FROM CfgGrupo WHERE idCfgGrupo = " & id))
        End Using
    End Sub

    ' Usuarios que entran en un grupo (uno y todos) y salen (uno y todos).
    <Fact>
    Public Sub UsuariosQueEntranYSalenDeUnGrupo()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1093, 'PRUEBA A3')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1093, 'PRUEBAA3', 'X')")
        Dim miembros = "SELECT idCfgUsuario FROM CfgRUsuGru WHERE idCfgGrupo = 1093 ORDER BY idCfgUsuario"
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            Gestion(f)
            CType(Campo(f, "cmbGruposGestion"), ComboBox).SelectedValue = 1093
            Dim libres = Rejilla(f, "TDBGUsuariosLibres")
            Celda(libres, "idCfgUsuario", 1093, "Usuario")
            Pulsar(f, "btnOcultarUna")
            Assert.Equal({1093}, Ids(miembros))
            Assert.DoesNotContain(1093, CType(libres.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))

            Pulsar(f, "btnOcultarTodas")
            Assert.Equal(Ids("SELECT idCfgUsuario FROM CfgUsuario ORDER BY idCfgUsuario"), Ids(miembros))
            Assert.Equal(0, libres.RowCount)

            Dim grupo = Rejilla(f, "TDBGUsuariosGrupo")
            Dim filaAdmin = Leer("SELECT idCfgRUsuGru FROM CfgRUsuGru WHERE idCfgGrupo = 1093 AND idCfgUsuario = 1").Rows(0)(0)
            Celda(grupo, "idCfgRUsuGru", CInt(filaAdmin), "Usuario")
            Pulsar(f, "btnVerUna")
            Assert.DoesNotContain(1, Ids(miembros))
            Pulsar(f, "btnVerTodas")
            Assert.Empty(Ids(miembros))
        End Using
    End Sub

    Private Shared Function Word() As Form
        Return Application.OpenForms.Cast(Of Form).Single(Function(x) x.Text.EndsWith(" - Word"))
    End Function

    ' Plantilla sin nombre rechazada; nueva, ligada a una consulta, hecha en Word con los datos de la consulta,
    ' cambiada en Word y subida; dada a un grupo; no se borra mientras un documento la usa, después sí.
    <Fact>
    Public Sub PlantillaDeWordLigadaAUnaConsulta()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Using f As New PREGestionDocumental.FRMPlantillas(1)
            f.Show()
            Esperar()
            Dim antes = Ids("SELECT idPlantilla FROM Plantilla").Count
            Pulsar(f, "TBtnNuevo")
            Pulsar(f, "btnAceptar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Nueva plantilla: Debe seleccionar el nombre"))
            Assert.Equal(antes, Ids("SELECT idPlantilla FROM Plantilla").Count)

            Pulsar(f, "TBtnCancelar")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtReferencia").Text = "A4"
            Campo(f, "txtNombrePlantilla").Text = "Plantilla A4"
            Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscar.FRMBuscar,
                           Sub(x)
                               Dim buscar = Rejilla(x, "TDBGBuscar")
                               buscar.Row = CType(buscar.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = 222)
                               DobleClic(buscar)
                           End Sub)
            Pulsar(f, "BtnBuscarConsulta_Consulta")
            Pulsar(f, "btnAceptar")
            Dim id = CInt(Leer("SELECT idPlantilla FROM Plantilla WHERE Referencia = 'A4'").Rows(0)(0))
            Assert.Equal(222, CInt(Leer("SELECT idConsulta FROM Plantilla WHERE idPlantilla = " & id).Rows(0)(0)))

            ' Word enseña la plantilla con los datos de la consulta; se escribe en ella y se cierra (guarda).
            Dim caja = Word().Controls.OfType(Of TextBox).Single
            Assert.Contains("=== Consulta: Prot10_T_General_Todos", caja.Text)
            Assert.Contains("Monitorización fetal", caja.Text)
            caja.Text = "Estimado paciente:" & vbCrLf & caja.Text
            Word().Close()
            Pulsar(f, "TbtnGuardarServidor")
            Dim fichero = CType(Leer("SELECT Plantilla FROM Plantilla WHERE idPlantilla = " & id).Rows(0)(0), Byte())
            Assert.StartsWith("Estimado paciente:", Encoding.UTF8.GetString(fichero).TrimStart(ChrW(&HFEFF)))

            ' Modificar: Word abre el fichero guardado, con los datos de la consulta traídos de nuevo (una sola vez).
            Celda(Rejilla(f, "TDBGPlantillas"), "idPlantilla", id, "Nombre")
            Pulsar(f, "TBtnEditar")
            Pulsar(f, "btnAceptar")
            caja = Word().Controls.OfType(Of TextBox).Single
            Assert.StartsWith("Estimado paciente:", caja.Text)
            Assert.Equal(1, caja.Text.Split({"=== Consulta: "}, StringSplitOptions.None).Length - 1)
            Word().Close()
            Pulsar(f, "TBtnCancelar")

            Dim grupos = Rejilla(f, "TDBGGrupos")
            Celda(grupos, "IDGrupo", 1, "Grupo")
            DobleClic(grupos)
            Assert.Equal({1}, Ids("SELECT idCfgGrupo FROM PlanGrupo WHERE idPlantilla = " & id))

            Datos.EjecutarSQL("INSERT INTO DOCUMENTO (idDocumento, idPlantilla, idUsuario, Nombre) VALUES (1094, " & id & ", 1, 'A4')")
            Pulsar(f, "TBtnEliminar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Eliminar plantilla: Esta plantilla tiene 1 documentos asociados"))
            Assert.Single(Ids("SELECT idPlantilla FROM Plantilla WHERE idPlantilla = " & id))
            Datos.EjecutarSQL("DELETE FROM DOCUMENTO WHERE idDocumento = 1094")
            Pulsar(f, "TBtnEliminar")
            Assert.Empty(Ids("SELECT idPlantilla FROM Plantilla WHERE idPlantilla = " & id))
        End Using
    End Sub

    ' "Mis documentos" (como lo crea el menú) pide la plantilla; hecho con una plantilla del grupo del
    ' usuario, el documento guardado lleva el texto de la plantilla y los datos de su consulta. Desde la ventana de
    ' plantillas, Crear documento abre la misma ventana con la plantilla elegida.
    <Fact>
    Public Sub DocumentoDesdeUnaPlantillaDelGrupo()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Dim plantilla = Encoding.UTF8.GetBytes("Carta para los pacientes" & vbCrLf & "=== Consulta: vieja" & vbCrLf & "x").Concat({CByte(0)}).ToArray
        Datos.EjecutarSQL("INSERT INTO Plantilla (idPlantilla, idUsuario, Referencia, Nombre, idConsulta) VALUES (1095, 1, 'A5', 'Plantilla A5', 222)")
        Datos.EjecutarProcedimientoAlmacenadoWord("UploadPlantilla", plantilla, 1095)
        Datos.EjecutarSQL("INSERT INTO PlanGrupo (idPlanGrupo, idPlantilla, idCfgGrupo) VALUES (1095, 1095, 1)")
        Dim documentos = "SELECT idDocumento FROM DOCUMENTO WHERE idPlantilla = 1095 AND idUsuario = 1 ORDER BY idDocumento"

        Using f = CType(Activator.CreateInstance(GetType(PREGestionDocumental.FRMDocumento), 1), Form)
            f.Show()
            Esperar()
            Pulsar(f, "TBtnCrearDocumento")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("Crear documento: Debe seleccionar la plantilla"))
            Assert.Empty(Ids(documentos))

            CType(Campo(f, "cmbPlantilla"), ComboBox).SelectedValue = 1095
            Campo(f, "txtNombreDocumento").Text = "Carta A5"
            Pulsar(f, "TBtnCrearDocumento")
            Dim fila = Leer("SELECT Nombre, Documento FROM DOCUMENTO WHERE idPlantilla = 1095").Rows(0)
            Assert.Equal("Carta A5", fila(0).ToString)
            Dim texto = Encoding.UTF8.GetString(CType(fila(1), Byte()))
            Assert.Contains("Carta para los pacientes", texto)
            Assert.DoesNotContain("vieja", texto)
            Assert.Contains("=== Consulta: Prot10_T_General_Todos", texto)
            Assert.Contains("Monitorización fetal", texto)
            Assert.Equal(1, Rejilla(f, "TDBGDocumentos").RowCount)
        End Using

        Using p As New PREGestionDocumental.FRMPlantillas(1)
            p.Show()
            Esperar()
            Dim lista = Rejilla(p, "TDBGPlantillas")
            lista.Row = CType(lista.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = 1095)
            Esperar(100)
            Entorno.Cuando(Function(x) x.GetType.Name = "FRMDocumento",
                           Sub(x)
                               Pulsar(x, "TBtnCrearDocumento")
                               x.Close()
                           End Sub)
            Pulsar(p, "TbtnCrearDocumento")
        End Using
        Assert.Equal(2, Ids(documentos).Count)
    End Sub

    ' Para un grupo, la pestaña Domicilio de la ficha de pacientes avisa a un usuario; al volver a abrir se lee
    ' igual; el aviso se quita con sus destinatarios fuera.
    <Fact>
    Public Sub AvisoDeUnaPestañaParaUnGrupoConSusDestinatarios()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1096, 'PRUEBA A6')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1096, 'PRUEBAA6', 'X')")
        Using f As New PREGestionAvisosAgenda.FRMGestionAvisosAgenda
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1096
            Nodo(f, 0, 2, 21, 211)
            Dim avisos = Rejilla(f, "TDBGPermisos")
            Celda(avisos, "idCfgCampo", 21102, "Agenda")
            DobleClic(avisos)
            Celda(avisos, "idCfgCampo", 21102, "Nombre Pantalla")
            Celda(Rejilla(f, "TDBGUsuariosDisponibles"), "idCfgUsuario", 1096, "Usuario")
            Pulsar(f, "btnVerUna")
        End Using
        Assert.Equal({1096}, Ids("SELECT idCfgUsuario FROM CfgAgeEnvio WHERE idCfgAgenda IN (SELECT idCfgAgenda FROM CfgAgenda WHERE idCfgGrupo = 1096)"))

        Using f As New PREGestionAvisosAgenda.FRMGestionAvisosAgenda
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1096
            Nodo(f, 0, 2, 21, 211)
            Dim avisos = Rejilla(f, "TDBGPermisos")
            Dim fila = CType(avisos.DataSource, DataTable).Select("idCfgCampo = 21102")(0)
            Assert.Equal(1, CInt(fila("Agenda")))
            Celda(avisos, "idCfgCampo", 21102, "Nombre Pantalla")
            Dim incluidos = Rejilla(f, "TDBGUsuariosIncluidos")
            Assert.Equal({"PRUEBAA6"}, CType(incluidos.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Usuario").ToString))
            Assert.True(incluidos.Splits(0).DisplayColumns("Usuario").Visible)

            Pulsar(f, "btnOcultarTodas")
            Assert.Equal(0, incluidos.RowCount)
            Celda(avisos, "idCfgCampo", 21102, "Agenda")
            DobleClic(avisos)
        End Using
        Assert.Empty(Ids("SELECT idCfgAgenda FROM CfgAgenda WHERE idCfgGrupo = 1096"))
    End Sub

    ' En los avisos de agenda, el usuario elegido del grupo queda elegido.
    <Fact>
    Public Sub AvisosDeAgendaConUnUsuarioElegidoDelGrupo()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1095, 'PRUEBA A6 USUARIO')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1094, 'PRUEBAA6B', 'X'), (1095, 'PRUEBAA6C', 'X')")
        Datos.EjecutarSQL("INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1094, 1095, 1094), (1095, 1095, 1095)")
        Using f As New PREGestionAvisosAgenda.FRMGestionAvisosAgenda
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1095
            Dim usuarios = CType(Campo(f, "cmbUsuariosGrupoAccesos"), ComboBox)
            usuarios.SelectedValue = 1095
            Assert.Equal(1095, CInt(usuarios.SelectedValue))
            Assert.Equal("Permisos para el Usuario : PRUEBAA6C", Rejilla(f, "TDBGPermisos").Splits(0).Caption)
        End Using
    End Sub

    ' Un grupo eliminado se lleva sus miembros, permisos, plantillas y avisos (con sus destinatarios): el grupo
    ' siguiente toma su id.
    <Fact>
    Public Sub GrupoEliminadoConLoQueCuelgaDeEl()
        Entorno.Responder(DialogResult.Yes)
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1097, 'PRUEBA A2 ELIMINAR')")
        Datos.EjecutarSQL("INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1097, 1097, 1)")
        Datos.EjecutarSQL("INSERT INTO CfgRGruCam (idCfgGrupo, idCfgCampo, Ver) VALUES (1097, 6, 1)")
        Datos.EjecutarSQL("INSERT INTO PlanGrupo (idPlanGrupo, idPlantilla, idCfgGrupo) VALUES (1097, 1, 1097)")
        Datos.EjecutarSQL("INSERT INTO CfgAgenda (idCfgAgenda, idCfgCampo, idCfgGrupo) VALUES (1097, 21102, 1097)")
        Datos.EjecutarSQL("INSERT INTO CfgAgeEnvio (idCfgAgeEnvio, idCfgAgenda, idCfgUsuario) VALUES (1097, 1097, 1)")
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            Gestion(f)
            CType(Campo(f, "cmbGruposGestion"), ComboBox).SelectedValue = 1097
            Pulsar(f, "KrEliiminarGrupo")
        End Using
        For Each tabla In {"CfgGrupo", "CfgRUsuGru", "CfgRGruCam", "PlanGrupo", "CfgAgenda"}
            Assert.Empty(Ids("SELECT idCfgGrupo FROM " & tabla & " WHERE idCfgGrupo = 1097"))
        Next
        Assert.Empty(Ids("SELECT idCfgAgeEnvio FROM CfgAgeEnvio WHERE idCfgAgenda = 1097"))
    End Sub

    ' Una plantilla eliminada se lleva sus grupos: la plantilla siguiente toma su id.
    <Fact>
    Public Sub PlantillaEliminadaConSusGrupos()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Datos.EjecutarSQL("INSERT INTO Plantilla (idPlantilla, idUsuario, Referencia, Nombre, idConsulta) VALUES (1098, 1, 'A4E', 'Plantilla A4 eliminar', 222)")
        Datos.EjecutarSQL("INSERT INTO PlanGrupo (idPlanGrupo, idPlantilla, idCfgGrupo) VALUES (1098, 1098, 1)")
        Using f As New PREGestionDocumental.FRMPlantillas(1)
            f.Show()
            Esperar()
            Celda(Rejilla(f, "TDBGPlantillas"), "idPlantilla", 1098, "Nombre")
            Pulsar(f, "TBtnEliminar")
        End Using
        Assert.Empty(Ids("SELECT idPlantilla FROM Plantilla WHERE idPlantilla = 1098"))
        Assert.Empty(Ids("SELECT idPlanGrupo FROM PlanGrupo WHERE idPlantilla = 1098"))
    End Sub

    ' Un aviso quitado se lleva sus destinatarios: el aviso siguiente toma su id.
    <Fact>
    Public Sub AvisoQuitadoConSusDestinatarios()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1099, 'PRUEBA A6 QUITAR')")
        Datos.EjecutarSQL("INSERT INTO CfgAgenda (idCfgAgenda, idCfgCampo, idCfgGrupo) VALUES (1099, 21102, 1099)")
        Datos.EjecutarSQL("INSERT INTO CfgAgeEnvio (idCfgAgeEnvio, idCfgAgenda, idCfgUsuario) VALUES (1099, 1099, 1)")
        Using f As New PREGestionAvisosAgenda.FRMGestionAvisosAgenda
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1099
            Nodo(f, 0, 2, 21, 211)
            Celda(Rejilla(f, "TDBGPermisos"), "idCfgCampo", 21102, "Agenda")
            DobleClic(Rejilla(f, "TDBGPermisos"))
        End Using
        Assert.Empty(Ids("SELECT idCfgAgenda FROM CfgAgenda WHERE idCfgAgenda = 1099"))
        Assert.Empty(Ids("SELECT idCfgAgeEnvio FROM CfgAgeEnvio WHERE idCfgAgenda = 1099"))
    End Sub

    ' En la rejilla de permisos un permiso dado y uno quitado se ven distintos.
    <Fact>
    Public Sub PermisoDadoYQuitadoSeVenDistintos()
        Entorno.Preparar()
        Entorno.Responder()
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            Dim iconos = Rejilla(f, "TDBGPermisos").Columns("Ver").ValueItems.Values
            Dim centro = Function(valor As String) CType(iconos.First(Function(i) i.Value = valor).DisplayValue, Bitmap).GetPixel(8, 8).A
            Assert.NotEqual(centro("0"), centro("1"))
        End Using
    End Sub

    ' Recién abierta, el grupo elegido en la lista enseña sus permisos; el doble clic cambia los suyos, no los del
    ' grupo ADMINISTRADORES.
    <Fact>
    Public Sub GrupoElegidoAlAbrirConSusPropiosPermisos()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1091, 'PRUEBA A1 DOS')")
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1091
            Celda(Rejilla(f, "TDBGPermisos"), "idCfgCampo", 1, "Ver")
            DobleClic(Rejilla(f, "TDBGPermisos"))
        End Using
        Assert.Equal({1, 1091}, Ids("SELECT idCfgGrupo FROM CfgRGruCam WHERE idCfgCampo = 1 AND Ver = 1 AND idCfgGrupo IN (1, 1091) ORDER BY idCfgGrupo"))
    End Sub

    ' Al pasar al usuario y volver al grupo, la rejilla enseña los permisos del elegido y el doble clic cambia sus filas.
    <Fact>
    Public Sub PermisosDelUsuarioYVueltaAlGrupo()
        Entorno.Responder()
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1092, 'PRUEBA A1 TRES')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1092, 'PRUEBAA1B', 'X')")
        Datos.EjecutarSQL("INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1092, 1092, 1092)")
        Datos.EjecutarSQL("INSERT INTO CfgRGruCam (idCfgGrupo, idCfgCampo, Ver) VALUES (1092, 1, 1)")
        Using f As New PREAccesosUsuarios.FRMAccesos
            f.Show()
            Esperar()
            CType(Campo(f, "cmbGruposAccesos"), ComboBox).SelectedValue = 1092
            For Each modo In {"rbUsuario", "rbTodoElGrupo"}
                CType(Campo(f, modo), RadioButton).Checked = True
                Celda(Rejilla(f, "TDBGPermisos"), "idCfgCampo", 1, "Ver")
                DobleClic(Rejilla(f, "TDBGPermisos"))
            Next
        End Using
        Assert.Equal({1092}, Ids("SELECT idCfgUsuario FROM CfgRUsuCam WHERE idCfgCampo = 1 AND Ver = 1 AND idCfgUsuario = 1092"))
        Assert.Empty(Ids("SELECT idCfgGrupo FROM CfgRGruCam WHERE idCfgCampo = 1 AND Ver = 1 AND idCfgGrupo = 1092"))
    End Sub

    ' El texto escrito en Word tras los datos de la consulta de la plantilla sigue en el documento hecho con ella.
    <Fact>
    Public Sub DocumentoConElTextoTrasLosDatosDeLaPlantilla()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Datos.EjecutarSQL("INSERT INTO Plantilla (idPlantilla, idUsuario, Referencia, Nombre, idConsulta) VALUES (1099, 1, 'A5B', 'Plantilla A5 cierre', 222)")
        Datos.EjecutarProcedimientoAlmacenadoWord("UploadPlantilla", Encoding.UTF8.GetBytes("Carta" & vbCrLf).Concat({CByte(0)}).ToArray, 1099)
        ' Un usuario y un grupo propios: "Mis documentos" lista los documentos del usuario.
        Datos.EjecutarSQL("INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1098, 'PRUEBA A5 CIERRE')")
        Datos.EjecutarSQL("INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password) VALUES (1098, 'PRUEBAA5', 'X')")
        Datos.EjecutarSQL("INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1098, 1098, 1098)")
        Datos.EjecutarSQL("INSERT INTO PlanGrupo (idPlanGrupo, idPlantilla, idCfgGrupo) VALUES (1099, 1099, 1098)")
        Using f As New PREGestionDocumental.FRMPlantillas(1)
            f.Show()
            Esperar()
            Celda(Rejilla(f, "TDBGPlantillas"), "idPlantilla", 1099, "Nombre")
            Pulsar(f, "TBtnEditar")
            Pulsar(f, "btnAceptar")
            Word().Controls.OfType(Of TextBox).Single.AppendText("Atentamente, la dirección.")
            Word().Close()
            Pulsar(f, "TbtnGuardarServidor")
        End Using
        Using f = CType(Activator.CreateInstance(GetType(PREGestionDocumental.FRMDocumento), 1098), Form)
            f.Show()
            Esperar()
            CType(Campo(f, "cmbPlantilla"), ComboBox).SelectedValue = 1099
            Pulsar(f, "TBtnCrearDocumento")
        End Using
        Dim texto = Encoding.UTF8.GetString(CType(Leer("SELECT Documento FROM DOCUMENTO WHERE idPlantilla = 1099").Rows(0)(0), Byte()))
        Assert.Contains("Monitorización fetal", texto)
        Assert.Contains("Atentamente, la dirección.", texto)
    End Sub

    ' Nueva tras elegir una plantilla ligada a una consulta, aceptada sin buscar consulta: la nueva queda sin
    ' consulta (Word no trae datos), no ligada a la de la fila elegida.
    <Fact>
    Public Sub PlantillaNuevaSinConsultaTrasElegirOtra()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Datos.EjecutarSQL("INSERT INTO Plantilla (idPlantilla, idUsuario, Referencia, Nombre, idConsulta) VALUES (1100, 1, 'A4C', 'Plantilla A4 con consulta', 222)")
        Using f As New PREGestionDocumental.FRMPlantillas(1)
            f.Show()
            Esperar()
            Celda(Rejilla(f, "TDBGPlantillas"), "idPlantilla", 1100, "Nombre")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtReferencia").Text = "A4S"
            Campo(f, "txtNombrePlantilla").Text = "Plantilla A4 sin consulta"
            Pulsar(f, "btnAceptar")
            Dim texto = Word().Controls.OfType(Of TextBox).Single.Text
            Word().Close()
            Pulsar(f, "TBtnCancelar")
            Assert.DoesNotContain("=== Consulta: ", texto)
        End Using
        Assert.Equal(-2, CInt(Leer("SELECT idConsulta FROM Plantilla WHERE Referencia = 'A4S'").Rows(0)(0)))
    End Sub

    ' Una plantilla cuyo fichero de Word nunca se subió (aceptada y cancelada sin guardar en servidor) se
    ' modifica, sin error, desde la plantilla base, como una nueva, con los datos de su consulta; guardada, queda
    ' su fichero.
    <Fact>
    Public Sub PlantillaSinFicheroSeModificaDesdeLaBase()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("INSERT INTO Plantilla (idPlantilla, idUsuario, Referencia, Nombre, idConsulta) VALUES (1090, 1, 'A4N', 'Plantilla A4 sin fichero', 222)")
        Using f As New PREGestionDocumental.FRMPlantillas(1)
            f.Show()
            Esperar()
            Celda(Rejilla(f, "TDBGPlantillas"), "idPlantilla", 1090, "Nombre")
            Pulsar(f, "TBtnEditar")
            Pulsar(f, "btnAceptar")
            Dim texto = Word().Controls.OfType(Of TextBox).Single.Text
            Word().Close()
            Pulsar(f, "TbtnGuardarServidor")
            Assert.DoesNotContain(Entorno.Mensajes, Function(m) m.StartsWith("LeerFicheroBBDD"))
            Assert.Contains("PCobaltoWord.dot", texto)
            Assert.Contains("=== Consulta: Prot10_T_General_Todos", texto)
        End Using
        Assert.False(IsDBNull(Leer("SELECT Plantilla FROM Plantilla WHERE idPlantilla = 1090").Rows(0)(0)))
    End Sub
End Class
