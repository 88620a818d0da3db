Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Ficha financiera de prueba como FaVenta_F_General sobre FormFichaFinanciero: cabecera PruFinan con el número
''' oficial en text_1, el total en el panel financiero (text_3) y la relación de líneas prufinanlin.
''' </summary>
Public Class PruFinan_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    ''' <summary>
    ''' Each box's Tag gives its column: the tests expect text_1 to end up in NumOficial and text_3
    ''' in TotalCab of PruFinan.
    ''' </summary>
    Public text_1 As New CLPTextBox.TextBoxEx With {.Name = "text_1", .Tag = "1"}
    Public text_3 As New CLPTextBox.TextBoxEx With {.Name = "text_3", .Tag = "3"}

    Public Sub New()
        Name = "PruFinan_F_General"
        SplitContainer4.Panel2.Controls.Add(text_1)
        Panel1.Controls.Add(text_3)
        ' The tab's Key "prufinanlin" is the same name the grid test assigns to tablaRel.
        JTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {New Janus.Windows.UI.Tab.UITabPage With {.Key = "prufinanlin", .Text = "Líneas", .Tag = "300"}})
    End Sub
End Class

''' <summary>
''' Aceptar la ficha financiera comprueba el contador, graba cabecera y totales y avisa a la tabla.
''' </summary>
Public Class FormFichaFinancieroTests

    ''' <summary>
    ''' PruFinan is rebuilt on every call. Row 1 already holds PF00001 under counter 99001, and row
    ''' 2 is empty. Counter 99001 is recreated with prefix PF and length 5, so each test starts from
    ''' the same data.
    ''' </summary>
    Private Shared Function Abrir() As PruFinan_F_General
        Entorno.Preparar()
        Entorno.Responder(DialogResult.OK)
        For Each orden In {"IF OBJECT_ID('PruFinan') IS NOT NULL DROP TABLE PruFinan",
                         "CREATE TABLE PruFinan (idPruFinan int NOT NULL PRIMARY KEY, NumOficial nvarchar(20) NULL, idCfgContador int NULL, TotalCab float NULL)",
                         "INSERT INTO PruFinan (idPruFinan, NumOficial, idCfgContador) VALUES (1, 'PF00001', 99001)",
                         "INSERT INTO PruFinan (idPruFinan) VALUES (2)",
                         "DELETE FROM CfgContador WHERE idCfgContador = 99001",
                         "INSERT INTO CfgContador (idCfgContador, Descripcion, Prefijo, Longitud, Inicio, Activo) VALUES (99001, 'Pruebas', 'PF', 5, 1, 1)"}
            Datos.EjecutarSQL(orden)
        Next
        ' idTabla = 2 opens the empty row, so TotalCab starts NULL, and the duplicate-number test
        ' checks that it stays NULL.
        Dim f As New PruFinan_F_General With {.idTabla = 2, .tabla = "PruFinan", .idCfgContador = 99001}
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    Private Shared Function Boton(ByVal f As Form, ByVal nombre As String) As Button
        ' Find with True searches nested containers. Indexing (0) throws if no control has that
        ' name, and CType throws if the control is not a Button.
        Return CType(f.Controls.Find(nombre, True)(0), Button)
    End Function

    <Fact>
    Public Sub AceptarGrabaCabeceraYTotalesYAvisaALaTabla()
        Using f = Abrir()
            Dim avisos As Integer
            AddHandler f.Event_TBtnAceptar_Click, Sub() avisos += 1
            f.NumOficial = "PF00002"
            f.text_1.Text = "PF00002"
            f.text_3.Text = "121,5"

            ' Guardar is pressed first and must not raise Event_TBtnAceptar_Click, so avisos
            ' counts only the notification from Aceptar.
            Boton(f, "TBtnGuardar").PerformClick()
            Assert.Equal(0, avisos)
            Boton(f, "TBtnAceptar").PerformClick()

            Dim fila = Datos.EjecutarSelect("SELECT NumOficial, TotalCab FROM PruFinan WHERE idPruFinan = 2").Rows(0)
            Assert.Equal("PF00002", fila(0))
            ' The total is typed as "121,5" with a comma, and the test expects 121.5 in TotalCab.
            Assert.Equal(121.5, CDbl(fila(1)))
            Assert.Equal(1, avisos)
            Assert.True(f.Continuar)
        End Using
    End Sub

    <Fact>
    Public Sub UnNumeroOficialRepetidoNoSeGrabaNiAvisa()
        Using f = Abrir()
            Dim avisos As Integer
            AddHandler f.Event_TBtnAceptar_Click, Sub() avisos += 1
            ' PF00001 already belongs to row 1, so Aceptar must refuse: Continuar goes False,
            ' nothing is notified, the message names the number, and row 2's TotalCab stays NULL.
            f.NumOficial = "PF00001"
            f.text_1.Text = "PF00001"
            f.text_3.Text = "10"

            Boton(f, "TBtnAceptar").PerformClick()

            Assert.False(f.Continuar)
            Assert.Equal(0, avisos)
            Assert.Contains(Entorno.Mensajes, Function(m) m.Contains("PF00001 ya existe"))
            Assert.True(IsDBNull(Datos.EjecutarSelect("SELECT TotalCab FROM PruFinan WHERE idPruFinan = 2").Rows(0)(0)))
        End Using
    End Sub

    ' Con la rejilla de líneas filtrada, Editar toma el id de la línea que se ve.
    <Fact>
    Public Sub EditarConLaRejillaFiltradaTomaLaLineaVista()
        Using f = Abrir()
            Dim lineas As New DataTable
            lineas.Columns.Add("idPruFinanLin", GetType(Integer))
            lineas.Columns.Add("Descripcion", GetType(String))
            lineas.Rows.Add(1, "Primera")
            lineas.Rows.Add(2, "Segunda")
            Dim grid = CType(Entorno.Campo(f, "TDBGrid1"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
            f.tablaRel = "prufinanlin"
            f.dt = lineas
            grid.DataSource = lineas
            ' The filter leaves only id 2 visible, at position 0, while the DataTable still has id
            ' 1 at position 0. editarRelacion returns 2 only if it reads the visible row.
            grid.Columns("Descripcion").FilterText = "Segunda"
            f.editarRelacion()
            Assert.Equal(2, CInt(f.idTablaRel))
        End Using
    End Sub

End Class
