Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Columnas de la rejilla de una ficha (004 frmColumnas), desde el menú de la rejilla de la ficha financiera.
''' </summary>
Public Class HerramientaColumnasTests

    Private Shared Sub Pulsar(ByVal f As Form, ByVal nombre As String)
        CType(f.Controls.Find(nombre, True)(0), Button).PerformClick()
    End Sub

    ' Abre frmColumnas desde el menú de la rejilla; al abrirse elige la columna de la lista dada y pulsa el botón.
    Private Shared fallo As Exception

    Private Shared Sub Columnas(ByVal ficha As PREFormFichaFinanciero.FormFichaFinanciero, ByVal lista As String, ByVal columna As String, ByVal boton As String)
        Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaColumnas.frmColumnas,
                       Sub(x)
                           Dim g = CType(x.Controls.Find(lista, True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                           For i = 0 To g.RowCount - 1
                               If g.Columns(0).CellText(i) = columna Then g.Bookmark = i
                           Next
                           Try
                               Pulsar(x, boton)
                               Pulsar(x, "TBtnCerrar")
                           Catch ex As Exception
                               fallo = ex
                               x.Close()
                           End Try
                       End Sub)
        ' Como el clic del ratón en la opción (Mono no lanza ItemClicked del menú desde PerformClick).
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ficha.CmTDBGrid1, New Object() {New ToolStripItemClickedEventArgs(ficha.CmTDBGrid1.Items("VerOcultarColumnasTStripMItem"))})
        If fallo IsNot Nothing Then Throw fallo
    End Sub

    <Fact>
    Public Sub OcultarYVolverAMostrarUnaColumnaDeLaRejillaDeLaFicha()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Dim dt As New DataTable
        dt.Columns.Add("Descripcion") : dt.Columns.Add("Cantidad", GetType(Integer)) : dt.Columns.Add("Importe", GetType(Double))
        dt.Rows.Add("Consulta", 1, 30.0)
        Using f As New PruFinan_F_General With {.tablaRel = "prufinanlin", .dt = dt}
            f.Show()
            Dim rejilla = CType(f.Controls.Find("TDBGrid1", True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
            rejilla.DataSource = dt
            Entorno.Esperar()

            Columnas(f, "TDBGVisibles", "Cantidad", "btnOcultarUna")
            Assert.False(rejilla.Splits(0).DisplayColumns("Cantidad").Visible)
            Assert.True(rejilla.Splits(0).DisplayColumns("Importe").Visible)

            Columnas(f, "TDBGNOVisibles", "Cantidad", "btnVerUna")
            Assert.True(rejilla.Splits(0).DisplayColumns("Cantidad").Visible)
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

End Class
