Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' Ver y ocultar columnas de la rejilla de una tabla (014 frmVerColumnas, que frmTabla abre con su GC).
''' </summary>
Public Class VerColumnasTests

    ''' <summary>
    ''' Searches the form's controls recursively by name, takes the first match and returns that
    ''' GridControl's main view as a GridView; it throws if no control has that name.
    ''' </summary>
    Private Shared Function Lista(ByVal f As Form, ByVal nombre As String) As GridView
        Return CType(CType(f.Controls.Find(nombre, True)(0), GridControl).MainView, GridView)
    End Function

    ''' <summary>
    ''' Builds the column tool on the given grid control, shows it and calls Entorno.Esperar before
    ''' handing it back, so the tests interact with a shown form.
    ''' </summary>
    Private Shared Function Abrir(ByVal GC As GridControl) As Form
        Dim f As New PREHerramientaVerColumnasAdvGrid.frmVerColumnas(GC)
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    <Fact>
    Public Sub OcultarUnaYVerTodas()
        Dim GC = HerramientaDiseñosTests.Rejilla(2)
        Dim GV = CType(GC.MainView, GridView)
        Using f = Abrir(GC)
            ' Row handle 1 is the second entry in the visible-column list, so the assertion below
            ' expects only the middle of three columns hidden.
            Lista(f, "GCVisibles").FocusedRowHandle = 1
            HerramientaDiseñosTests.Pulsar(f, "btnOcultarUna")
            HerramientaDiseñosTests.Pulsar(f, "TBtnCerrar")
        End Using
        Assert.Equal({True, False, True}, GV.Columns.Select(Function(c) c.Visible).ToArray)
        ' A second opening of the tool starts from the hidden column left by the first.
        Using f = Abrir(GC)
            HerramientaDiseñosTests.Pulsar(f, "btnVerTodas")
            HerramientaDiseñosTests.Pulsar(f, "TBtnCerrar")
        End Using
        Assert.True(GV.Columns.All(Function(c) c.Visible))
    End Sub

    ' Con la lista filtrada, la fila elegida es la que se oculta, y "todas" son todas, no sólo las filtradas.
    <Fact>
    Public Sub ConLaListaFiltradaSeMuevenLaColumnaElegidaYTodasLasDemas()
        Dim GC = HerramientaDiseñosTests.Rejilla(2)
        Dim GV = CType(GC.MainView, GridView)
        Using f = Abrir(GC)
            Dim visibles = Lista(f, "GCVisibles")
            ' The filter leaves only the 'Telefono' row showing, so row 0 selected next is that
            ' row, not the first unfiltered one.
            visibles.Columns("Col").FilterInfo = New ColumnFilterInfo(ColumnFilterType.AutoFilter, "Telefono", "[Col] = 'Telefono'")
            visibles.SelectRow(0)
            HerramientaDiseñosTests.Pulsar(f, "btnOcultarUna")
            ' The underlying table still holds the two unfiltered names, showing that only the
            ' selected row left the list.
            Assert.Equal({"idPaciente", "Nombre"}, CType(visibles.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
            HerramientaDiseñosTests.Pulsar(f, "btnOcultarTodas")
            HerramientaDiseñosTests.Pulsar(f, "TBtnCerrar")
        End Using
        ' Checked on the original view after closing, so filtered-out columns must be hidden too.
        Assert.True(GV.Columns.All(Function(c) Not c.Visible))
    End Sub
End Class
