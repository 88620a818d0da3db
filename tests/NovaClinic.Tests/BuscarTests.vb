Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' T14: el buscador (047 FRMBuscar) busca una entidad con PBuscar_&lt;tabla&gt; y rellena las cajas de quien lo
''' abre; T15: el selector (019 frmBuscar) devuelve la fila elegida de un procedimiento.
''' </summary>
Public Class BuscarTests

    ' El usuario hace doble clic en una rejilla (el control o la rejilla de Windows Forms que lleva dentro).
    Private Shared Sub DobleClic(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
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

    <Fact>
    Public Sub ElegirDevuelveLaFilaDelProcedimiento()
        Entorno.Preparar()
        Entorno.Cuando(Function(f) TypeOf f Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(f)
                           Dim b = CType(f, PREHerramientaBuscarAG.frmBuscar)
                           Assert.False(b.GV.Columns(0).Visible)
                           b.GV.FocusedRowHandle = 1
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
