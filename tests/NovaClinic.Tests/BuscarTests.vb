Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' El buscador (047 FRMBuscar) busca una entidad con PBuscar_&lt;tabla&gt; y rellena las cajas de quien lo
''' abre; el selector (019 frmBuscar) devuelve la fila elegida de un procedimiento.
''' </summary>
Public Class BuscarTests

    ' El usuario hace doble clic en una rejilla (el control o la rejilla de Windows Forms que lleva dentro).
    Private Shared Sub DobleClic(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' El puntero del ratón sobre la fila dada (en su primera columna visible) o, con -1, sobre la cabecera:
    ' un doble clic del usuario cae donde está el puntero.
    Friend Shared Sub Apuntar(ByVal rejilla As DataGridView, ByVal fila As Integer)
        Dim celda = rejilla.GetCellDisplayRectangle(rejilla.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, fila, False)
        Cursor.Position = rejilla.PointToScreen(New Point(celda.X + celda.Width \ 2, celda.Y + celda.Height \ 2))
    End Sub

    Private Shared Function Rejilla(ByVal c As Control) As DataGridView
        If TypeOf c Is DataGridView Then Return CType(c, DataGridView)
        Return c.Controls.Cast(Of Control).Select(Function(h) Rejilla(h)).FirstOrDefault(Function(d) d IsNot Nothing)
    End Function

    <Fact>
    Public Sub BuscarRellenaLasCajasDeLaFicha()
        Entorno.Preparar()
        ' Como en la ficha de contadores: las cajas de la entidad buscada, en el panel del SplitContainer.
        Dim split As New SplitContainer
        Dim id As New CLPTextBox.TextBoxEx With {.CbBuscarEntidad = "cfgcampo", .CbBuscarPosicion = 0}
        Dim nombre As New CLPTextBox.TextBoxEx With {.CbBuscarEntidad = "cfgcampo", .CbBuscarPosicion = 1}
        Dim otra As New CLPTextBox.TextBoxEx With {.CbBuscarEntidad = "otra", .CbBuscarPosicion = 1}
        split.Panel1.Controls.AddRange({id, nombre, otra})
        Using ficha As New Form
            ficha.Controls.Add(split)
            ficha.Show()
            Dim esperado = Leer("EXEC PBuscar_cfgcampo 0, 'cfgcampo'").Rows(2)
            Entorno.Cuando(Function(f) TypeOf f Is PREHerramientaBuscar.FRMBuscar,
                           Sub(f)
                               Dim grid = CType(f.Controls.Find("TDBGBuscar", True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                               grid.Row = 2
                               DobleClic(grid)
                               f.Close()
                           End Sub)
            Dim buscar As New PREHerramientaBuscar.FRMBuscar("cfgcampo", split, "cfgcontcampo", New DataTable, 1, True, 0, Nothing)
            Dim neg As New NEGGeneral.General
            neg.AbrirVentana(buscar, ficha, NEGGeneral.General.tipoFormulario.Ficha_Buscador)

            Assert.False(buscar.Visible)
            Assert.Equal(esperado(0).ToString, id.Text)
            Assert.Equal(esperado(1).ToString, nombre.Text)
            Assert.Equal("", otra.Text)
        End Using
    End Sub

    ' El usuario elige una opción del menú de la búsqueda (en Mono, PerformClick no lanza ItemClicked).
    Private Shared Sub Menu(ByVal buscar As Form, ByVal opcion As String)
        Dim m = CType(buscar.Controls.Find("TDBGBuscar", True)(0), Control).ContextMenuStrip
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {New ToolStripItemClickedEventArgs(m.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = opcion))})
    End Sub

    ' Doble clic en la fila de la búsqueda cuya columna dada tiene el valor dado.
    Private Shared Sub Elegir(ByVal buscar As Form, ByVal columna As Integer, ByVal valor As String)
        Dim grid = CType(buscar.Controls.Find("TDBGBuscar", True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) r(columna).ToString = valor)
        DobleClic(grid)
    End Sub

    ' "Nuevo" en la búsqueda de entidades de la ficha del paciente abre la ficha de la entidad facturable (040) nueva;
    ' grabada con Aceptar se cierra, y la búsqueda la encuentra.
    <Fact>
    Public Sub NuevoDesdeLaBusquedaAbreLaFichaDeLaEntidad()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL"), 1400)
            PacienteTests.Pestaña(f, "rlentpac")
            Pulsar(f, "TBtnNuevo")
            Dim ficha As Form = Nothing
            ' Fuera del temporizador de Entorno, que así sigue atendiendo la ficha que se abre; si no se abre, la búsqueda se cierra.
            Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscar.FRMBuscar,
                           Sub(x) x.BeginInvoke(New Action(Sub()
                                                               Menu(x, "Nuevo")
                                                               x.Close()
                                                           End Sub)))
            Entorno.Cuando(Function(x) x.GetType.Name = "EntFacturable_F_General",
                           Sub(x)
                               ficha = x
                               Campo(x, "text_1").Text = "MUTUA NUEVA DESDE BUSQUEDA"
                               x.BeginInvoke(New Action(Sub() Pulsar(x, "TBtnAceptar")))
                           End Sub)
            Pulsar(f, "BtnEntidad")
            Assert.NotNull(ficha)
            Dim id As Integer = CType(ficha, PREFormFicha.FormFicha).idTabla
            Assert.Equal("MUTUA NUEVA DESDE BUSQUEDA", Leer("SELECT RazonSocial FROM EntFacturable WHERE idEntFacturable = " & id).Rows(0)(0))

            Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscar.FRMBuscar, Sub(x) Elegir(x, 1, "MUTUA NUEVA DESDE BUSQUEDA"))
            Pulsar(f, "BtnEntidad")
            Assert.Equal({id.ToString, "MUTUA NUEVA DESDE BUSQUEDA"}, {Campo(f, "txtrlentpac_2").Text, Campo(f, "entfacturable_1").Text})
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Tras un "Nuevo" sin ficha (CnPago no la tiene: el aviso del código), la condición de pago elegida en la búsqueda
    ' de la ficha del paciente se muestra y se graba.
    <Fact>
    Public Sub CondicionDePagoElegidaTrasNuevoSinFicha()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL"), 1400)
            PacienteTests.Pestaña(f, "pacanexo")
            Pulsar(f, "TBtnEditar")
            Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscar.FRMBuscar,
                           Sub(x) x.BeginInvoke(New Action(Sub()
                                                               Menu(x, "Nuevo")
                                                               Elegir(x, 1, "Contado")
                                                           End Sub)))
            Pulsar(f, "BtnCnPago")
            Assert.Equal({"btnNuevoReg_Click: Index was outside the bounds of the array."}, Entorno.Mensajes)
            Assert.Equal({"1", "Contado"}, {Campo(f, "txtpacanexo_15").Text, Campo(f, "cnpago_1").Text})
            Pulsar(f, "btnAceptar")
            Assert.Equal(1, CInt(Leer("SELECT idCnPago FROM PacAnexo WHERE idPaciente = 1400").Rows(0)(0)))
        End Using
    End Sub

    ' Como en la recepción de citas (024), el concepto de la entidad se elige con su precio; el de un concepto
    ' concertado sin precio vuelve vacío.
    <Fact>
    Public Sub ElegirConceptoSinPrecioDevuelveElPrecioVacio()
        Entorno.Preparar()
        Datos.EjecutarSQL("DELETE FROM RlEntCnt WHERE idRlEntCnt = 99003")
        Datos.EjecutarSQL("INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Precio) VALUES (99003, 1700, 1702, NULL)")
        Using buscar As New PREHerramientaBuscar.FRMBuscar("idCntFacturable", "idCntFacturable", " SELECT RlEntCnt.idRlEntCnt,CntFacturable.Descripcion,RlEntCnt.Precio FROM CntFacturable INNER JOIN    RlEntCnt ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable  WHERE RlEntCnt.idEntFacturable=1700", "Precio", "", Nothing)
            buscar.Show()
            Elegir(buscar, 0, "99003")
            Assert.Equal({"99003", "Revisión", ""}, {buscar.DevolverColID, buscar.DevolverColDesc, buscar.DevolverColOpcional1})
        End Using
        Datos.EjecutarSQL("DELETE FROM RlEntCnt WHERE idRlEntCnt = 99003")
    End Sub

    <Fact>
    Public Sub ElegirDevuelveLaFilaDelProcedimiento()
        Entorno.Preparar()
        Entorno.Cuando(Function(f) TypeOf f Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(f)
                           Dim b = CType(f, PREHerramientaBuscarAG.frmBuscar)
                           Assert.False(b.GV.Columns(0).Visible)
                           b.GV.FocusedRowHandle = 1
                           ' El doble clic en la cabecera (p. ej. para ordenar) no elige la fila del foco.
                           Apuntar(Rejilla(b.GC), -1)
                           DobleClic(Rejilla(b.GC))
                           Assert.Null(b.FilaADevolver)
                           Assert.True(b.Visible)
                           Apuntar(Rejilla(b.GC), 1)
                           DobleClic(Rejilla(b.GC))
                           f.Close()
                       End Sub)
        ' Como la agenda o la facturación: una llamada PBuscar_ con la carga que escribe quien llama.
        Using b As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SoloTextoyValor, "PBuscar_cfgcampo 0,0", "Buscar campo", "CfgCampo")
            b.ShowDialog()
            Assert.Equal("Buscar campo", b.Text)
            Assert.Equal(Leer("EXEC PBuscar_cfgcampo 0, 0").Rows(1)(0), b.FilaADevolver.Item(0))
        End Using
    End Sub

End Class
