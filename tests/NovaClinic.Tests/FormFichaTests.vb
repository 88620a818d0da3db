Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Ficha de prueba como las de las partes (Entidad_F_General sobre FormFicha): cabecera PruFicha con el nombre
''' en text_1 y una relación PruFichaLin con su descripción obligatoria en txtprufichalin_2.
''' </summary>
Public Class PruFicha_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' The Tags follow the column order of the tables in Preparar. text_1 is Nombre (column 1 of
    ''' PruFicha). The three txtprufichalin boxes are idPruFichaLin, idPruFicha and Descripcion of
    ''' PruFichaLin.
    ''' </summary>
    Public text_1 As New CLPTextBox.TextBoxEx With {.Name = "text_1", .Tag = "1"}
    Public txtprufichalin_0 As New CLPTextBox.TextBoxEx With {.Name = "txtprufichalin_0", .Tag = "0"}
    Public txtprufichalin_1 As New CLPTextBox.TextBoxEx With {.Name = "txtprufichalin_1", .Tag = "1", .Top = 30}
    ''' <summary>
    ''' Only the description is marked required. The required-field test expects "txtprufichalin_2:
    ''' Este campo es obligatorio" and a line row whose Descripcion is still NULL.
    ''' </summary>
    Public txtprufichalin_2 As New CLPTextBox.TextBoxEx With {.Name = "txtprufichalin_2", .Tag = "2", .Top = 60, .CbEsRequerido = True}

    Public Sub New()
        Name = "PruFicha_F_General"
        SplitContainer2.Panel1.Controls.Add(text_1)
        ' The page Key matches the CfgCampo entry 'prufichalin' inserted by Preparar and the
        ' suffix of the procedure PruFicha_prufichalin. The first test expects tablaRel to hold
        ' this key once the form is open.
        Dim pagina As New Janus.Windows.UI.Tab.UITabPage With {.Key = "prufichalin", .Text = "Líneas", .Tag = "300"}
        pagina.Controls.AddRange(New Control() {txtprufichalin_0, txtprufichalin_1, txtprufichalin_2})
        JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {pagina})
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only name shows a box with caption validarDatosCabecera and returns
    ''' False. The test sees this as the recorded message "validarDatosCabecera: Falta el nombre",
    ''' with no Event_TBtnAceptar_Click.
    ''' </summary>
    Public Overrides Function validarDatosCabecera() As Boolean
        If text_1.Text.Trim = "" Then
            MessageBox.Show("Falta el nombre", "validarDatosCabecera")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' This makes the base form's print menu reachable, so the report test can look up an item by
    ''' its name.
    ''' </summary>
    Public ReadOnly Property Informes As ContextMenuStrip
        Get
            Return CmTBtnImprimir
        End Get
    End Property

    ''' <summary>
    ''' This handler runs alongside any handler the base form has on TBtnCerrar and then closes the
    ''' form. The close test relies on the form going away after the click.
    ''' </summary>
    Private Sub TBtnCerrar_Click2(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnCerrar.Click
        Close()
    End Sub
End Class

''' <summary>
''' La ficha (FormFicha) abierta como la abre frmTabla, con la seguridad del usuario tras el login.
''' </summary>
Public Class FormFichaTests

    ' La entidad de prueba: tablas, procedimiento de la relación y su entrada de menú con permisos.
    Friend Shared Function Preparar() As DataTable
        Entorno.Preparar()
        ' The statements run in array order. CfgRGruCam rows for 99001 and 99002 are deleted
        ' before their CfgCampo rows, and new rights rows are inserted only after both CfgCampo
        ' rows exist. Entry 99002 hangs under 99001 as its relation.
        For Each orden In {"IF OBJECT_ID('PruFicha') IS NOT NULL DROP TABLE PruFicha",
                         "IF OBJECT_ID('PruFichaLin') IS NOT NULL DROP TABLE PruFichaLin",
                         "IF OBJECT_ID('PruFicha_prufichalin') IS NOT NULL DROP PROCEDURE PruFicha_prufichalin",
                         "CREATE TABLE PruFicha (idPruFicha int NOT NULL PRIMARY KEY, Nombre nvarchar(50) NULL)",
                         "CREATE TABLE PruFichaLin (idPruFichaLin int NOT NULL PRIMARY KEY, idPruFicha int NULL, Descripcion nvarchar(50) NULL)",
                         "CREATE PROCEDURE PruFicha_prufichalin @opcional int, @caso nvarchar(50) AS SELECT * FROM PruFichaLin WHERE idPruFicha = @opcional ORDER BY idPruFichaLin",
                         "DELETE FROM CfgRGruCam WHERE idCfgCampo IN (99001, 99002)",
                         "DELETE FROM CfgCampo WHERE idCfgCampo IN (99001, 99002)",
                         "INSERT INTO CfgCampo (idCfgCampo, NombreInterno, NombreExterno, idCfgCampoPadre, idCfgTipoCampo, idCfgTipoFicha, NombreEnsamblado, Orden, Nivel) VALUES (99001, 'opPruFicha_T_General', 'Fichas de prueba', 51, 5, 1, 'NovaClinic.Tests', 9, 2)",
                         "INSERT INTO CfgCampo (idCfgCampo, NombreInterno, NombreExterno, idCfgCampoPadre, idCfgTipoCampo, Orden, Nivel) VALUES (99002, 'prufichalin', 'Líneas', 99001, 4, 1, 3)",
                         "INSERT INTO CfgRGruCam (idCfgGrupo, idCfgCampo, Crear, Modificar, Eliminar, Ver, Imprimir, Exportar) VALUES (1, 99001, 1, 1, 1, 1, 1, 1), (1, 99002, 1, 1, 1, 1, 1, 1)"}
            Datos.EjecutarSQL(orden)
        Next
        ' The navigator and nav bar passed here are new, unused controls. The returned table is
        ' named TMPPRUFICHA, the same name given to CargarSeguridad.
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUFICHA", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPPRUFICHA"
        Return seguridad
    End Function

    Friend Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        ' This is the same lookup as Boton: it searches nested containers and throws if the name
        ' is missing or is not a Button. Each click is followed by Esperar(100).
        CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    ' Como frmTabla.CrearEnsambladoFicha: estado, id, carga y ventana hija del MDI.
    Friend Shared Function Abrir(ByVal mdi As Form, ByVal seguridad As DataTable, ByVal idTabla As Integer) As PruFicha_F_General
        Dim f As New PruFicha_F_General
        ' An id greater than 0 opens an existing record in modify state. Zero or less opens in add
        ' state without setting idTabla, and the tests then read idTabla to find the row that the
        ' add created.
        If idTabla > 0 Then
            f.estadoPrincipal = PREFormFicha.FormFicha.tipestadoPrincipal.pmodificar
            f.idTabla = idTabla
        Else
            f.estadoPrincipal = PREFormFicha.FormFicha.tipestadoPrincipal.paniadir
        End If
        f.Dock = DockStyle.Fill
        ' The order is CargaFormulario with the security table, then MdiParent, then Show.
        f.CargaFormulario(seguridad, 1)
        f.MdiParent = mdi
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    <Fact>
    Public Sub AltaEdicionYBajaDeRelacionesYCabecera()
        Dim seguridad = Preparar()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, seguridad, 0)
            Dim aceptada As Boolean
            AddHandler f.Event_TBtnAceptar_Click, Sub() aceptada = True
            Dim id As Integer = f.idTabla
            ' In add state the header row already exists in PruFicha before anything is accepted.
            ' The close test depends on this too, since it expects that row to be deleted.
            Assert.Equal(1, Leer("SELECT * FROM PruFicha WHERE idPruFicha = " & id).Rows.Count)
            Assert.Equal("prufichalin", f.tablaRel)

            ' Nueva línea: el alta la inserta con los dos ids y Aceptar graba lo escrito.
            Pulsar(f, "TBtnNuevo")
            ' Right after Nuevo, the foreign-key box already shows the header id. This is the "dos
            ' ids" of the line's insert, done before any description is typed.
            Assert.Equal(id.ToString, f.txtprufichalin_1.Text)
            f.txtprufichalin_2.Text = "Primera"
            Pulsar(f, "btnAceptar")
            Assert.Equal("Primera", Leer("SELECT Descripcion FROM PruFichaLin WHERE idPruFicha = " & id).Rows(0)(0))

            ' Editar la línea y grabar.
            Pulsar(f, "TBtnEditar")
            f.txtprufichalin_2.Text = "Cambiada"
            Pulsar(f, "btnAceptar")
            Assert.Equal("Cambiada", Leer("SELECT Descripcion FROM PruFichaLin WHERE idPruFicha = " & id).Rows(0)(0))

            ' Una línea nueva cancelada no queda.
            Pulsar(f, "TBtnNuevo")
            Pulsar(f, "btnCancelar")
            ' The count is 1: the row Nuevo inserted for the cancelled line is gone, and only the
            ' accepted line remains.
            Assert.Equal(1, Leer("SELECT * FROM PruFichaLin WHERE idPruFicha = " & id).Rows.Count)

            ' Eliminar la línea (confirmado).
            Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM PruFichaLin WHERE idPruFicha = " & id).Rows.Count)

            ' Cabecera: Aceptar la graba y avisa a la tabla.
            f.text_1.Text = "Ficha uno"
            Pulsar(f, "TBtnAceptar")
            Assert.Equal("Ficha uno", Leer("SELECT Nombre FROM PruFicha WHERE idPruFicha = " & id).Rows(0)(0))
            Assert.True(aceptada)
            f.Close()
        End Using
    End Sub

    ' Con la rejilla de la relación ordenada al revés (clic en la cabecera del id), Editar y Eliminar actúan sobre la
    ' línea en la que se pulsa, no sobre la de esa posición en la tabla.
    <Fact>
    Public Sub EditarYEliminarConLaRejillaOrdenadaTocanLaLineaElegida()
        Dim seguridad = Preparar()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, seguridad, 0)
            For Each texto In {"Primera", "Segunda"}
                Pulsar(f, "TBtnNuevo")
                f.txtprufichalin_2.Text = texto
                Pulsar(f, "btnAceptar")
            Next
            ' The C1 grid contains a DataGridView. Sorting that inner view changes the order on
            ' screen without changing the DataTable behind it.
            Dim vista = Entorno.Campo(f, "TDBGrid1").Controls.OfType(Of DataGridView).First
            Dim columna = Function(campo As String) vista.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = campo)
            Dim elegirLaUltima = Sub()
                                     ' Example: ids 1 "Primera" and 2 "Segunda". Sorted
                                     ' descending, Segunda sits at visible row 0 but is row 1 of
                                     ' the table. Editing or deleting at row 0 must hit Segunda,
                                     ' which gives {"Primera","Cambiada"} and then {"Primera"}.
                                     vista.Sort(columna("idPruFichaLin"), System.ComponentModel.ListSortDirection.Descending)
                                     vista.CurrentCell = vista(columna("Descripcion").Index, 0)
                                 End Sub
            ' The check reads the database in id order, so it does not depend on how the grid is
            ' sorted.
            Dim lineas = Function() Leer("SELECT Descripcion FROM PruFichaLin WHERE idPruFicha = " & f.idTabla & " ORDER BY idPruFichaLin").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
            elegirLaUltima()
            Pulsar(f, "TBtnEditar")
            f.txtprufichalin_2.Text = "Cambiada"
            Pulsar(f, "btnAceptar")
            Assert.Equal({"Primera", "Cambiada"}, lineas())
            ' The sort and current cell are set again before Eliminar rather than assumed to
            ' survive the edit.
            elegirLaUltima()
            Pulsar(f, "TBtnEliminar")
            Assert.Equal({"Primera"}, lineas())
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CerrarSinGrabarBorraSoloLaFichaNueva()
        Dim seguridad = Preparar()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim nueva = Abrir(mdi, seguridad, 0)
            Dim cerrada As Boolean
            AddHandler nueva.Event_TBtnCerrar_Click, Sub() cerrada = True
            Dim id As Integer = nueva.idTabla
            ' Closing a record opened in add state raises Event_TBtnCerrar_Click and deletes the
            ' header row that the add inserted.
            Pulsar(nueva, "TBtnCerrar")
            Assert.True(cerrada)
            Assert.Equal(0, Leer("SELECT * FROM PruFicha WHERE idPruFicha = " & id).Rows.Count)

            ' Reusing the freed id, the record now exists and opens in modify state. Closing it
            ' must leave the row, so only records opened as new are deleted.
            Datos.EjecutarSQL("INSERT INTO PruFicha (idPruFicha, Nombre) VALUES (" & id & ", 'Existente')")
            Dim existente = Abrir(mdi, seguridad, id)
            Assert.Equal("Existente", existente.text_1.Text)
            Pulsar(existente, "TBtnCerrar")
            Assert.Equal(1, Leer("SELECT * FROM PruFicha WHERE idPruFicha = " & id).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LosCamposObligatoriosYLaValidacionImpidenGrabar()
        Dim seguridad = Preparar()
        Entorno.Responder(DialogResult.OK)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, seguridad, 0)
            Dim aceptada As Boolean
            AddHandler f.Event_TBtnAceptar_Click, Sub() aceptada = True

            ' La descripción de la línea es obligatoria: avisa y no graba.
            Pulsar(f, "TBtnNuevo")
            Entorno.Mensajes.Clear()
            Pulsar(f, "btnAceptar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("txtprufichalin_2: Este campo es obligatorio"))
            ' The row exists even though the description was refused, because Nuevo already
            ' inserted it. Only its Descripcion stays NULL.
            Assert.True(IsDBNull(Leer("SELECT Descripcion FROM PruFichaLin WHERE idPruFicha = " & f.idTabla).Rows(0)(0)))

            ' La cabecera no se acepta si la validación de la ficha lo impide.
            Pulsar(f, "btnCancelar")
            Entorno.Mensajes.Clear()
            ' The name is cleared explicitly, so validarDatosCabecera sees an empty text whatever
            ' the load left in the box.
            f.text_1.Text = ""
            Pulsar(f, "TBtnAceptar")
            Assert.Contains("validarDatosCabecera: Falta el nombre", Entorno.Mensajes)
            Assert.False(aceptada)
            f.Close()
        End Using
    End Sub

    ' La rejilla de la relación agrupada por dos columnas: "Ocultar" quita la última y deja la otra agrupada a la vista.
    <Fact>
    Public Sub QuitarUnaDeDosColumnasAgrupadasDejaLaOtraAgrupada()
        Dim seguridad = Preparar()
        Entorno.Responder(DialogResult.OK)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, seguridad, 0)
            Dim grid = CType(Entorno.Campo(f, "TDBGrid1"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
            Dim agrupar = grid.ContextMenuStrip.Items("AgruparTStripMItem")
            ' ToolStrip.OnItemClicked is protected. Calling it by reflection raises ItemClicked
            ' for the Agrupar item, as a real click would, without showing the menu.
            Dim clic = Sub() GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid.ContextMenuStrip, {New ToolStripItemClickedEventArgs(agrupar)})
            ' La columna bajo el ratón (TDBGrid1_FetchCellTips).
            GetType(PREFormFicha.FormFicha).GetField("colOcultar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "Descripcion")
            clic()
            Assert.Equal("Ocultar Descripcion", agrupar.Text)
            ' El usuario arrastra otra columna a la zona de agrupar.
            grid.GroupedColumns.Add(grid.Columns("idPruFichaLin"))
            ' Trace: the first click groups Descripcion and changes the text to "Ocultar". The
            ' user's grouping adds a second column. The second click removes one and leaves 1
            ' grouped in GroupBy view. The third click removes the other, returning to Normal view
            ' and the "Agrupar" text.
            clic()
            Assert.Equal(1, grid.GroupedColumns.Count)
            Assert.Equal(C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy, grid.DataView)
            clic()
            Assert.Equal(0, grid.GroupedColumns.Count)
            Assert.Equal(C1.Win.C1TrueDBGrid.DataViewEnum.Normal, grid.DataView)
            Assert.Equal("Agrupar Descripcion", agrupar.Text)
            f.Close()
        End Using
    End Sub

    ' La cabecera de una ficha con dos listas (NEGFichas.RellenarText): la segunda, sin valor en el registro, no
    ' muestra el de la primera.
    <Fact>
    Public Sub LaListaSinValorNoMuestraElDeLaAnterior()
        Entorno.Preparar()
        For Each orden In {"IF OBJECT_ID('PruCombo') IS NOT NULL DROP TABLE PruCombo",
                           "CREATE TABLE PruCombo (idPruCombo int NOT NULL PRIMARY KEY, idTipPaciente int NULL, idTipIva int NULL)",
                           "INSERT INTO PruCombo (idPruCombo, idTipPaciente, idTipIva) VALUES (1, 2, NULL)"}
            Datos.EjecutarSQL(orden)
        Next
        Dim paciente As New CLPComboBox.ComboBoxEx With {.Name = "cmbtext_1", .Tag = "1", .CbBuscarEntidad = "TipPaciente"}
        Dim iva As New CLPComboBox.ComboBoxEx With {.Name = "cmbtext_2", .Tag = "2", .CbBuscarEntidad = "TipIva", .Top = 30}
        ' The controls are nested as the header of a real form: a SplitContainer2 inside Panel2 of
        ' an outer split, on a form named after the PruCombo table.
        Dim cabecera As New SplitContainer With {.Name = "SplitContainer2"}
        cabecera.Panel1.Controls.AddRange({paciente, iva})
        Dim principal As New SplitContainer
        principal.Panel2.Controls.Add(cabecera)
        Using f As New Form With {.Name = "PruCombo_F_General"}
            f.Controls.Add(principal)
            f.Show()
            ' Row 1 has idTipPaciente 2 and idTipIva NULL. The first combo must show the
            ' TipPaciente text for 2, and the second must stay empty instead of keeping the first
            ' one's text.
            Datos.RellenarText(f, 1)
            Assert.Equal("Mutua", paciente.Text)
            Assert.Equal("", iva.Text)
        End Using
    End Sub

    ' El menú Imprimir lista los informes de la relación (CfgInforme) y la rejilla se exporta a Excel.
    <Fact>
    Public Sub ListaLosInformesYExportaLaRelacionAExcel()
        Dim seguridad = Preparar()
        Datos.EjecutarSQL("DELETE FROM CfgInforme WHERE idCfgInforme = 99002")
        ' The report is attached to entry 99002, the relation. The test expects a menu item keyed
        ' by NombreInterno, with NombreExterno as its text and RutaInforme in its Tag.
        Datos.EjecutarSQL("INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido) VALUES (99002, 'PruFichaLin.rpt', 'Listado de líneas', 99002, 1, '\RECURSOS\RPT\', 'PruFichaLin_RPT')")
        Entorno.Responder(DialogResult.OK)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, seguridad, 0)
            Dim informe = f.Informes.Items("PruFichaLin.rpt")
            Assert.Equal("Listado de líneas", informe.Text)
            Assert.Equal("\RECURSOS\RPT\", informe.Tag)

            Pulsar(f, "TBtnNuevo")
            f.txtprufichalin_2.Text = "Para Excel"
            Pulsar(f, "btnAceptar")
            ' The folder is created if missing, and its file list is taken before the export. The
            ' new workbook is then found by difference, and Single fails unless exactly one file
            ' appeared.
            Dim carpeta = Path.Combine(Entorno.Carpeta, "RECURSOS", "XLS")
            Directory.CreateDirectory(carpeta)
            Dim antes = Directory.GetFiles(carpeta)
            Pulsar(f, "TBtnImprimirCuadricula")
            ' CMTbtnImprimirCuadricula is read by reflection because it is not public. Its EXCEL
            ' item is then clicked through OnItemClicked, the same way as in the grouping test.
            Dim cuadricula = CType(GetType(PREFormFicha.FormFicha).GetProperty("CMTbtnImprimirCuadricula", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ContextMenuStrip)
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cuadricula, {New ToolStripItemClickedEventArgs(cuadricula.Items("EXCELTStripMItem"))})
            cuadricula.Close()
            Entorno.Esperar()
            Dim libro = Directory.GetFiles(carpeta).Except(antes).Single()
            Assert.Contains("Para Excel", File.ReadAllText(libro))
            ' The export also leaves a window whose title ends in " - Excel". Single requires
            ' exactly one, and it is closed here.
            Dim excel = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Text.EndsWith(" - Excel"))
            excel.Close()
            f.Close()
        End Using
    End Sub

End Class
