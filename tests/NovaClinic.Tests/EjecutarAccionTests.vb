Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports PREEjecutarAccionAdvGrid
Imports Xunit

''' <summary>
''' Pantalla de acción de prueba como las de las partes (EA_EliminarFacturas_T_General sobre frmEjecutarAccionAdvGrid):
''' sus líneas salen de PEA_&lt;Name&gt; y su proceso "Recibir" se queda con las líneas marcadas que recibe.
''' </summary>
Public Class EA_PruAccion_T_General
    Inherits frmEjecutarAccionAdvGrid

    Public Caso As String
    Public Recibidas As DataTable

    Public Sub New()
        Name = "EA_PruAccion_T_General"
    End Sub

    Private Sub EA_PruAccion_T_General_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The form's Name is already set in the constructor, so NombreProc becomes "EXEC
        ' PEA_EA_PruAccion_T_General", which is the procedure that Preparar creates.
        tipoPantalla = enumTipoPantalla.GenerarProceso
        CmBtnEjecutarProceso.Items.Add("Recibir líneas")
        ' The item's Name, not its text, is the key that Elegir uses to look it up in the menu's
        ' Items.
        CmBtnEjecutarProceso.Items(0).Name = "Recibir"
        NombreProc = "EXEC PEA_" & Me.Name
        RefrescarGrid()
    End Sub

    ''' <summary>
    ''' Keeps a copy of the marked rows, so each run of the process can be checked separately. The
    ''' base call runs first.
    ''' </summary>
    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        MyBase.EjecutarProceso(Caso)
        Me.Caso = Caso
        ' Copy takes a snapshot of structure and data, so later marking or unmarking does not
        ' change what an earlier run received.
        Recibidas = dtFilasSeleccionadas.Copy
    End Sub
End Class

''' <summary>
''' La pantalla de acción (003) abierta como la abre MenuMDI.CrearEnsambladoEAExterna.
''' </summary>
Public Class EjecutarAccionTests

    ''' <summary>
    ''' Drops and recreates the table and its PEA_ procedure so every test starts from the same
    ''' three lines. Fixed-id rows are deleted before they are inserted, so reruns do not hit
    ''' duplicate keys. Saved layouts for the form are cleared, so AplicaElDiseñoPredefinidoYExporta
    ''' leaves none behind.
    ''' </summary>
    Private Shared Sub Preparar()
        Entorno.Preparar()
        For Each orden In {"IF OBJECT_ID('PruAccion') IS NOT NULL DROP TABLE PruAccion",
                           "IF OBJECT_ID('PEA_EA_PruAccion_T_General') IS NOT NULL DROP PROCEDURE PEA_EA_PruAccion_T_General",
                           "CREATE TABLE PruAccion (idLinea int NOT NULL PRIMARY KEY, Descripcion nvarchar(50) NULL, idMaterial int NULL, CantPteServir float NULL)",
                           "INSERT INTO PruAccion VALUES (1, 'Vendas', 7, 5), (2, 'Sesión de fisioterapia', 0, 1), (3, 'Gasas', 8, 2)",
                           "CREATE PROCEDURE PEA_EA_PruAccion_T_General AS SELECT CAST(0 AS bit) AS Seleccion, idLinea, Descripcion, idMaterial, CantPteServir, " &
                           "CAST(NULL AS float) AS CantidadValida, CAST(NULL AS int) AS idAlmacen, CAST(NULL AS nvarchar(100)) AS NomAlmacen FROM PruAccion ORDER BY idLinea",
                           "DELETE FROM Almacen WHERE IDAlmacen = 9301",
                           "INSERT INTO Almacen (IDAlmacen, NomAlmacen, activo) VALUES (9301, 'Almacén de prueba', 1)",
                           "DELETE FROM MatAlmacen WHERE idMatAlmacen = 9301",
                           "INSERT INTO MatAlmacen (idMatAlmacen, idMaterial, idAlmacen, Predeterminado) VALUES (9301, 7, 1, 1)",
                           "DELETE FROM ConDiseño WHERE NombreFormulario = 'EA_PruAccion_T_General'"}
            Datos.EjecutarSQL(orden)
        Next
        ' CreateDirectory does nothing when the folder already exists. The export test counts the
        ' files in XLS.
        For Each nombre In {"TMP", "XLS"}
            IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", nombre))
        Next
    End Sub

    ' Como CrearEnsambladoEAExterna: la clase de la pantalla, NombreForm, usuario, entrada de menú y ventana hija del MDI.
    Private Shared Function Abrir(ByVal mdi As Form) As EA_PruAccion_T_General
        ' The screen is built by reflection and held as the base type. It is cast back to the test
        ' class on return, so the test can read Caso and Recibidas.
        Dim formu = CType(Activator.CreateInstance(GetType(EA_PruAccion_T_General)), frmEjecutarAccionAdvGrid)
        formu.NombreForm = "EA_PruAccion_T_General"
        formu.idUsuario = 1
        formu.idCfgCampo = 99301
        Call New NEGGeneral.General().AbrirVentana(formu, mdi, 0)
        Entorno.Esperar()
        Return CType(formu, EA_PruAccion_T_General)
    End Function

    Private Shared Function NuevoMdi() As Form
        ' The host must be an MDI container and already shown before AbrirVentana can attach the
        ' screen as a child.
        Dim mdi As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1000, 750)}
        mdi.Show()
        Return mdi
    End Function

    ' Como el usuario: pulsa con el ratón la celda de la fila (la casilla Seleccion, el botón del almacén).
    Private Shared Sub Marcar(ByVal f As frmEjecutarAccionAdvGrid, ByVal fila As Integer, Optional ByVal campo As String = "Seleccion")
        ' The grid that is clicked is the DataGridView inside the first child control of GC.
        Dim rejilla = f.GC.Controls(0).Controls.OfType(Of DataGridView).First
        Dim columna = rejilla.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = campo)
        ' The centre of the cell's displayed rectangle is the point the synthetic click lands on.
        ' It must be a visible cell, or the rectangle is empty.
        Dim r = rejilla.GetCellDisplayRectangle(columna.Index, fila, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' These handlers are protected, so reflection calls them in the order a real click raises
        ' them.
        For Each metodo In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(rejilla, {e})
        Next
        Entorno.Esperar(50)
    End Sub

    Private Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        ' Find searches nested controls. It fails with an index error if no control has that name.
        CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
        Entorno.Esperar(50)
    End Sub

    ' Como el clic del usuario en una opción del menú (en Mono, PerformClick no lanza ItemClicked).
    Private Shared Sub Elegir(ByVal menu As ToolStrip, ByVal opcion As String)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items(opcion))})
    End Sub

    ''' <summary>
    ''' The drop-down is opened first, then "Recibir" is chosen. The result is whatever the override
    ''' copied on that run.
    ''' </summary>
    Private Shared Function Ejecutar(ByVal f As EA_PruAccion_T_General) As DataTable
        Pulsar(f, "btnEjecutarProceso")
        Elegir(f.CmBtnEjecutarProceso, "Recibir")
        Return f.Recibidas
    End Function

    <Fact>
    Public Sub MarcarVerMarcadasYEjecutarConLasLineasMarcadas()
        Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = Abrir(mdi)
            ' All three PruAccion rows come back from the procedure.
            Assert.Equal(3, f.GV.RowCount)
            ' Marcar: cantidad pendiente y almacén predeterminado del material; la sesión (material 0) no lleva almacén.
            Marcar(f, 0)
            Marcar(f, 1)
            Marcar(f, 2)
            ' Row 0 has CantPteServir 5, so CantidadValida is "5". Its material 7 has a default
            ' MatAlmacen row pointing to warehouse 1. Row 1 has quantity 1 and material 0, with no
            ' warehouse, so its name is "".
            Assert.Equal({"5", "1", "Almacén general", ""}, {f.GV.GetRowCellValue(0, "CantidadValida").ToString, f.GV.GetRowCellValue(1, "CantidadValida").ToString,
                                                            f.GV.GetRowCellValue(0, "NomAlmacen").ToString, f.GV.GetRowCellValue(1, "NomAlmacen").ToString})
            ' Desmarcar limpia la línea.
            Marcar(f, 2)
            ' Clicking a marked row again clears Seleccion and empties CantidadValida.
            Assert.Equal({False, ""}, {f.GV.GetRowCellValue(2, "Seleccion"), f.GV.GetRowCellValue(2, "CantidadValida").ToString})
            ' Elegir otro almacén en la búsqueda (FRMBuscar) con doble clic.
            Entorno.Cuando(Function(d) TypeOf d Is PREHerramientaBuscar.FRMBuscar,
                           Sub(d)
                               Dim lista = CType(d.Controls.Find("TDBGBuscar", True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                               lista.Row = CType(lista.DataSource, DataTable).Rows.IndexOf(CType(lista.DataSource, DataTable).Select("IDAlmacen = 9301")(0))
                               GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lista, {EventArgs.Empty})
                           End Sub)
            Marcar(f, 0, "idAlmacen")
            Assert.Equal("Almacén de prueba", f.GV.GetRowCellValue(0, "NomAlmacen"))
            Pulsar(f, "btnVerSeleccionados")
            ' Only rows 0 and 1 are still marked after row 2 was unmarked.
            Assert.Equal(2, f.GV.RowCount)
            Pulsar(f, "btnVerTodos")
            Assert.Equal(3, f.GV.RowCount)

            Dim recibidas = Ejecutar(f)
            ' The process name is expected in lowercase, not as the item name "Recibir".
            Assert.Equal("recibir", f.Caso)
            ' Row 1 carries the warehouse chosen in the search (9301). Row 2 has no warehouse, so
            ' its null idAlmacen prints as empty.
            Assert.Equal({"1|5|9301", "2|1|"}, recibidas.Rows.Cast(Of DataRow).Select(Function(r) r("idLinea").ToString & "|" & r("CantidadValida").ToString & "|" & r("idAlmacen").ToString))

            Pulsar(f, "btnMarcarTodos")
            ' Marking all gives all three lines. Unmarking all gives an empty table, not Nothing.
            Assert.Equal(3, Ejecutar(f).Rows.Count)
            Pulsar(f, "btnDesMarcarTodos")
            Assert.Equal(0, Ejecutar(f).Rows.Count)
        End Using
        ' No message box was shown at any point in the run.
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' El diseño predefinido del usuario se aplica al abrir (entero: el fichero lleva todos sus bytes) y la rejilla se exporta a Excel.
    <Fact>
    Public Sub AplicaElDiseñoPredefinidoYExporta()
        Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder()
        Using mdi = NuevoMdi()
            Dim f = Abrir(mdi)
            ' Hiding one column makes the saved layout differ from the default, so reopening can
            ' show whether it was applied.
            f.GV.Columns("Descripcion").Visible = False
            Dim fichero = IO.Path.GetTempFileName()
            f.GV.SaveLayoutToXml(fichero)
            f.Close()
            ' The layout is marked Predefinida for user 1, the idUsuario that Abrir sets.
            Datos.EjecutarSQL("INSERT INTO ConDiseño (idConDiseño, NombreDiseño, NombreFormulario, idCfgUsuario, Predefinida) VALUES (9301, 'Sin descripción', 'EA_PruAccion_T_General', 1, 1)")
            Datos.EjecutarProcedimientoAlmacenado("UploadDiseño", IO.File.ReadAllBytes(fichero), 9301, 0)
            ' Removes any file of that name in RECURSOS\TMP, so the next open does not start with
            ' it.
            IO.File.Delete(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP", "TMPDiseño_9301.xml"))

            f = Abrir(mdi)
            Assert.False(f.GV.Columns("Descripcion").Visible)
            Dim antes = IO.Directory.GetFiles(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "XLS")).Length
            Try
                Elegir(CType(f.Controls.Find("btnHerramientas", True)(0), Button).ContextMenuStrip, "ExportarAExcelTStripMItem")
            Catch ex As Exception When TypeOf ex.GetBaseException Is System.ComponentModel.Win32Exception
                ' Tras escribirlo, lo abre con su programa (Process.Start), que en Mono sin escritorio no hay.
            End Try
            ' Exactly one new file in XLS means the export wrote its workbook even when opening it
            ' failed.
            Assert.Equal(antes + 1, IO.Directory.GetFiles(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "XLS")).Length)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub
End Class
