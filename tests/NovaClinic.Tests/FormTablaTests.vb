Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PREFormTablaAdvGrid
Imports Xunit

''' <summary>
''' La tabla genérica (045 frmTabla) de Procedimientos Prot10 tal como la abre MenuMDI.CrearEnsambladoTabla,
''' con las consultas de un usuario de prueba (4545) para no tocar las del usuario 1.
''' </summary>
Public Class FormTablaTests

    Private Const Usuario As Integer = 4545
    ''' <summary>
    ''' Nombre is used as the form name, as NombreForm of the consultations, and with the "op"
    ''' prefix as the security row's NombreInterno.
    ''' </summary>
    Private Const Nombre As String = "Prot10_T_General"

    ' Deja al usuario de prueba sin consultas ni diseños; con predefinida, le da la consulta Todos (4501).
    Private Shared Sub Consultas(ByVal predefinida As Boolean)
        Entorno.Preparar()
        Entorno.Responder()
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM Consulta WHERE idUsuario = " & Usuario)
        Datos.EjecutarSQL("DELETE FROM ConDiseño WHERE idCfgUsuario = " & Usuario)
        ' Consultation 4501 is inserted with Predefinida 1, so Abrir finds it and skips the
        ' dialog. Without it, Abrir has to open the dialog.
        If predefinida Then Datos.EjecutarSQL("INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (4501, " & Usuario & ", '" & Nombre & "', 'Todos', 1)")
    End Sub

    ' Como MenuMDI.CrearEnsambladoTabla (entrada sin CargaTabla, tipo de ficha 0): TieneConsulta, el diálogo si no hay
    ' predefinida, los campos, RefrescarGrid, tipoFormulario y AbrirVentana.
    Private Shared Function Abrir(ByVal mdi As Form) As frmTabla
        ' CargarSeguridad gets 1 as its last argument, as in FormFichaTests.Preparar. The table's
        ' own idUsuario is set to the test user below.
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPFORMTABLA", New DevExpress.XtraNavBar.NavBarControl, 1)
        Dim tabla As New frmTabla
        Dim predefinida = Leer("SELECT idConsulta FROM Consulta WHERE idUsuario=" & Usuario & " AND NombreForm='" & Nombre & "' AND Predefinida=1")
        ' With no predefined row the id becomes -1. The dialog is then shown modally, and its
        ' idConsultaTMP becomes the table's consultation, so a test that reaches it must call
        ' ElegirConsulta before Abrir.
        tabla.idConsulta = If(predefinida.Rows.Count = 0, -1, CInt(predefinida.Rows(0)(0)))
        tabla.Name = Nombre
        If tabla.idConsulta < 0 Then
            Dim consultas As New PREGestionConsultasAdvGrid.PREConsultasAdvGrid(tabla.Name, False, Usuario, "TMPFORMTABLA", tabla.GC, 0)
            consultas.ShowDialog()
            tabla.idConsulta = consultas.idConsultaTMP
        End If
        tabla.NombreForm = Nombre
        seguridad.TableName = "TMPFORMTABLA"
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = Usuario
        tabla.idCfgCampo = 222
        tabla.Text = Nombre
        tabla.RefrescarGrid()
        tabla.tipoFormulario = "SIMPLE"
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Entorno.Esperar()
        Return tabla
    End Function

    ' En el diálogo de consultas: añade la del procedimiento dado (si lo hay), elige la fila de ese nombre y acepta.
    Private Shared Sub ElegirConsulta(ByVal consulta As String, ByVal añadir As Boolean)
        Entorno.Cuando(Function(f) TypeOf f Is PREGestionConsultasAdvGrid.PREConsultasAdvGrid,
            Sub(f)
                If añadir Then
                    ' Choosing a procedure and pressing btnNueva adds a consultation. The lines
                    ' below expect it in the list under the same name as the procedure.
                    CType(f.Controls.Find("cmbProcedimientos", True)(0), ComboBox).SelectedItem = consulta
                    CType(f.Controls.Find("btnNueva", True)(0), Button).PerformClick()
                End If
                Dim lista = CType(f.Controls.Find("dgvConsultas", True)(0), DataGridView)
                ' First throws if no row has that NombreConsulta. The cell set is column 1 of that
                ' row.
                lista.CurrentCell = lista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NombreConsulta").Value.ToString = consulta).Cells(1)
                CType(f.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            End Sub)
    End Sub

    Private Shared Function Ids(ByVal tabla As frmTabla) As List(Of Integer)
        ' The ids come in data-source order. The tests use IndexOf on this list as a row handle,
        ' which holds while the view keeps that order.
        Return CType(tabla.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idProt10"))).ToList
    End Function

    Private Shared Sub Elegir(ByVal tabla As frmTabla, ByVal menu As String, ByVal opcion As String)
        ' The menu is read as a property by name, with NonPublic included. Its item is clicked
        ' through the protected OnItemClicked.
        Dim cm = CType(GetType(frmTabla).GetProperty(menu, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(tabla), ContextMenuStrip)
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cm, {New ToolStripItemClickedEventArgs(cm.Items(opcion))})
    End Sub

    Private Shared Function Buscar(Of T As Control)(ByVal c As Control) As IEnumerable(Of T)
        ' This returns the direct children of type T, then searches every child recursively, so T
        ' controls at any depth are found.
        Return c.Controls.OfType(Of T).Concat(c.Controls.Cast(Of Control).SelectMany(Function(h) Buscar(Of T)(h)))
    End Function

    ' Las filas de la consulta predefinida del usuario, con su diseño guardado (ConDiseño); Actualizar lee las nuevas.
    <Fact>
    Public Sub ListaLaConsultaPredefinidaConSuDiseñoYActualiza()
        Consultas(True)
        Dim fichero = Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP", "TMPDiseño_4501.xml")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            Assert.Equal(4501, tabla.idConsulta)
            Assert.Equal({"idProt10", "Codigo", "Descripcion", "Sexo"}, tabla.GV.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Take(4).Select(Function(c) c.FieldName))
            Assert.Contains(4, Ids(tabla))
            tabla.GV.Columns("Descripcion").Visible = False
            ' The layout with Descripcion hidden is saved to a file, stored in the database with
            ' UploadDiseño under a ConDiseño row marked predefined, and the file is deleted. Only
            ' the second opening can show whether the stored layout is applied.
            tabla.GV.SaveLayoutToXml(fichero)
            tabla.Close()
            Datos.EjecutarSQL("INSERT INTO ConDiseño (idConDiseño, idConsulta, NombreDiseño, NombreFormulario, idCfgUsuario, Predefinida) VALUES (4501, 4501, 'Sin descripción', '" & Nombre & "', " & Usuario & ", 1)")
            Datos.EjecutarProcedimientoAlmacenado("UploadDiseño", File.ReadAllBytes(fichero), 4501, 0)
            File.Delete(fichero)

            tabla = Abrir(mdi)
            Assert.False(tabla.GV.Columns("Descripcion").Visible)
            Datos.EjecutarSQL("INSERT INTO Prot10 (idProt10, CodProt10, DesProt10) VALUES (4501, '00.01', 'Prueba de tabla')")
            ' Finally removes row 4501 of Prot10 even if the refresh assertion fails.
            Try
                CType(tabla.Controls.Find("btnActualizar", True)(0), Button).PerformClick()
                Assert.Contains(4501, Ids(tabla))
            Finally
                Datos.EjecutarSQL("DELETE FROM Prot10 WHERE idProt10 = 4501")
            End Try
        End Using
        ' No message box may have appeared anywhere in the test.
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Sin consulta predefinida la tabla se abre con la que el usuario define y elige en el diálogo, que queda
    ' predefinida; Config. Consultas cambia a otra (se lista con sus columnas) y Cancelar deja la que había.
    <Fact>
    Public Sub SinPredefinidaSeUsaLaElegidaYBusquedaLaCambia()
        Consultas(False)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            ElegirConsulta("Todos", True)
            Dim tabla = Abrir(mdi)
            Dim todos = Leer("SELECT idConsulta, Predefinida FROM Consulta WHERE idUsuario=" & Usuario & " AND NombreConsulta='Todos'").Rows(0)
            Assert.Equal(CInt(todos(0)), tabla.idConsulta)
            ' The consultation chosen in the dialog must also become the user's predefined one.
            Assert.Equal(1, CInt(todos(1)))
            Assert.Contains(4, Ids(tabla))

            ElegirConsulta("PorTipo", True)
            CType(tabla.Controls.Find("btnBusqueda", True)(0), Button).PerformClick()
            Dim porTipo = CInt(Leer("SELECT idConsulta FROM Consulta WHERE idUsuario=" & Usuario & " AND NombreConsulta='PorTipo' AND Predefinida=1").Rows(0)(0))
            Assert.Equal(porTipo, tabla.idConsulta)
            Assert.Equal("Tipo", tabla.GV.Columns(1).FieldName)
            Assert.Equal(0, CInt(Leer("SELECT Predefinida FROM Consulta WHERE idConsulta=" & CInt(todos(0))).Rows(0)(0)))

            ' Cancelling the dialog must leave idConsulta at PorTipo.
            Entorno.Cuando(Function(f) TypeOf f Is PREGestionConsultasAdvGrid.PREConsultasAdvGrid, Sub(f) CType(f.Controls.Find("btnCancelar", True)(0), Button).PerformClick())
            CType(tabla.Controls.Find("btnBusqueda", True)(0), Button).PerformClick()
            Assert.Equal(porTipo, tabla.idConsulta)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Herramientas exporta la tabla a PDF, DOC y XLS en RECURSOS.
    <Fact>
    Public Sub ExportaAPdfDocYXls()
        Consultas(True)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            For Each par In {({"PDF", "GenerarPDFTStripMItem"}), ({"DOC", "ImprimirEnWordTStripMItem"}), ({"XLS", "ExportarAExcelTStripMItem"})}
                Dim carpeta = Path.Combine(Entorno.Carpeta, "RECURSOS", par(0))
                ' Directory.GetFiles throws if the folder is missing, so RECURSOS\PDF, DOC and XLS
                ' must already exist. Each export must add exactly one file.
                Dim antes = Directory.GetFiles(carpeta).Length
                Try
                    Elegir(tabla, "CmBtnHerramientas", par(1))
                Catch ex As Exception When TypeOf ex.GetBaseException Is System.ComponentModel.Win32Exception
                    ' Después lo abre con su programa (Process.Start), que en Mono sin escritorio no hay.
                End Try
                Assert.Equal(antes + 1, Directory.GetFiles(carpeta).Length)
            Next
        End Using
    End Sub

    ' Imprimir lleva los informes de CfgInforme de la entrada; el elegido muestra en frmReport las filas seleccionadas.
    <Fact>
    Public Sub ImprimeElInformeDeLasFilasSeleccionadas()
        Consultas(True)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            Assert.Equal("Listado de procedimientos", tabla.CmBtnImprimir.Items("Prot10.rpt").Text)
            ' The focused row is unselected first, so the report gets only ids 1 and 3.
            tabla.GV.UnselectRow(tabla.GV.FocusedRowHandle)
            tabla.GV.SelectRow(Ids(tabla).IndexOf(1))
            tabla.GV.SelectRow(Ids(tabla).IndexOf(3))
            Elegir(tabla, "CmBtnImprimir", "Prot10.rpt")
            Entorno.Esperar()
            Dim informe = mdi.MdiChildren.OfType(Of frmReport).Single
            Assert.EndsWith("\RECURSOS\RPT\Prot10.rpt", informe.reportDocument1.FileName)
            Dim filas = CType(Buscar(Of DataGridView)(informe).Single.DataSource, DataTable)
            ' The ids are sorted before comparing, so the order in which rows were selected does
            ' not matter.
            Assert.Equal({1, 3}, filas.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idProt10"))).OrderBy(Function(i) i))
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Doble clic abre la ficha del registro desde DLLEXTERNAS; al aceptarla la tabla muestra el cambio y avisa al menú.
    <Fact>
    Public Sub DobleClicAbreLaFichaYAlAceptarRefresca()
        Consultas(True)
        Datos.EjecutarSQL("INSERT INTO Prot10 (idProt10, CodProt10, DesProt10, Tipo) VALUES (4502, '00.02', 'Prueba de ficha', 'Antes')")
        Try
            Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
                mdi.Show()
                Dim tabla = Abrir(mdi)
                Dim cerrada As Integer = 0
                ' The handler receives an id, and the test expects 222, the idCfgCampo set in
                ' Abrir, not the record id 4502.
                AddHandler tabla.Event_Ficha_Cerrada, Sub(id) cerrada = id
                tabla.GV.FocusedRowHandle = Ids(tabla).IndexOf(4502)
                tabla.GC_DoubleClick(tabla.GC, EventArgs.Empty)
                Entorno.Esperar()
                Dim ficha = mdi.MdiChildren.OfType(Of PREFormFichaSimple.FormFichaSimple).Single
                Assert.Equal("Prot10_F_General", ficha.Name)
                Assert.Equal(4502, CInt(ficha.idTabla))
                ' The ficha's text_6 is the field the test expects to see again in the table's
                ' Tipo column after Aceptar.
                ficha.Controls.Find("text_6", True)(0).Text = "Después"
                CType(ficha.Controls.Find("TBtnAceptar", True)(0), Button).PerformClick()
                Entorno.Esperar()
                Assert.Equal(222, cerrada)
                Assert.Equal("Después", tabla.GV.GetRowCellValue(tabla.GV.FocusedRowHandle, "Tipo"))
            End Using
        Finally
            ' Finally deletes row 4502 of Prot10 whatever the outcome.
            Datos.EjecutarSQL("DELETE FROM Prot10 WHERE idProt10 = 4502")
        End Try
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Una ficha cuyo tipo tiene constructor (idUsuario) también se abre con el doble clic: aquí la de Prot10 con
    ' ese constructor, en DLLEXTERNAS\PruUsuario.dll.
    <Fact>
    Public Sub DobleClicAbreLaFichaConConstructorDeUsuario()
        Dim base = Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PREProt10.dll")).GetType("PREProt10.Prot10_F_General")
        ' A PruUsuario.dll is written into DLLEXTERNAS. It holds a subclass of Prot10_F_General
        ' whose only constructor takes an Integer, calls the base parameterless constructor and
        ' ignores its argument.
        Dim ens = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("PruUsuario"), Emit.AssemblyBuilderAccess.RunAndSave, Path.Combine(Entorno.Carpeta, "DLLEXTERNAS"))
        Dim tipo = ens.DefineDynamicModule("PruUsuario", "PruUsuario.dll").DefineType("PruUsuario.Prot10_F_General", TypeAttributes.Public, base)
        Dim il = tipo.DefineConstructor(MethodAttributes.Public, CallingConventions.Standard, {GetType(Integer)}).GetILGenerator
        il.Emit(Emit.OpCodes.Ldarg_0)
        il.Emit(Emit.OpCodes.Call, base.GetConstructor(Type.EmptyTypes))
        il.Emit(Emit.OpCodes.Ret)
        tipo.CreateType()
        ens.Save("PruUsuario.dll")
        Consultas(True)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            ' Pointing NombreEnsamblado of the "op" row at PruUsuario makes the double click build
            ' the subclass, whose only constructor needs the Integer.
            tabla.DtSeguridad.Select("NombreInterno='op" & Nombre & "'")(0)("NombreEnsamblado") = "PruUsuario"
            tabla.GV.FocusedRowHandle = 0
            tabla.GC_DoubleClick(tabla.GC, EventArgs.Empty)
            Entorno.Esperar()
            Dim ficha = mdi.MdiChildren.OfType(Of PREFormFichaSimple.FormFichaSimple).Single
            Assert.Equal("PruUsuario.Prot10_F_General", ficha.GetType.FullName)
            Assert.Equal(Ids(tabla)(0), CInt(ficha.idTabla))
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Sin la fila de permisos "op" + tabla, el doble clic da el mensaje y no abre nada (ni se cae).
    <Fact>
    Public Sub DobleClicSinPermisosDaMensaje()
        Consultas(True)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            ' Delete marks the row Deleted, and Select with the default row state no longer
            ' returns it. The test expects a message starting with GC_DoubleClick and the table as
            ' the only MDI child.
            tabla.DtSeguridad.Select("NombreInterno='op" & Nombre & "'")(0).Delete()
            tabla.GC_DoubleClick(tabla.GC, EventArgs.Empty)
            Entorno.Esperar()
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("GC_DoubleClick"))
            Assert.Single(mdi.MdiChildren)
        End Using
    End Sub

    ' Estilos > Cargar Apariencia aplica cada estilo guardado de la consulta; uno sin tamaño de letra no corta los demás.
    <Fact>
    Public Sub CargarAparienciaConUnEstiloSinTamañoDeLetraAplicaTodos()
        Consultas(True)
        Datos.EjecutarSQL("DELETE FROM ConEstilo WHERE IdConsulta = 4501")
        ' Style 4501 has an empty TamañoFuente and style 4502 has '9'. Both conditions must be
        ' created, and the one on Descripcion must use a 9-point font.
        Datos.EjecutarSQL("INSERT INTO ConEstilo (IdConEstilo, IdConsulta, NombreColumna, idCfgTipCondicionEstilo, Valor1, Valor2, ColorFondo, ColorFondo2, TamañoFuente) VALUES " _
            & "(4501, 4501, 'Codigo', 1, '00.01', '', '', '', ''), (4502, 4501, 'Descripcion', 1, 'Prueba', '', '', '', '9')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = Abrir(mdi)
            Dim estilos = CType(GetType(frmTabla).GetProperty("EstilosTStripMItem", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(tabla), ToolStripMenuItem)
            estilos.DropDownItems("CARGARAPARIENCIATSTRIPMITEM").PerformClick()
            Assert.Equal(2, tabla.GV.FormatConditions.Count)
            Assert.Equal(9.0F, tabla.GV.FormatConditions.Cast(Of DevExpress.XtraGrid.StyleFormatCondition).Single(Function(c) c.Column Is tabla.GV.Columns("Descripcion")).Appearance.Font.Size)
        End Using
    End Sub
End Class
