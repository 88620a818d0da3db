Imports NEGGeneralAdvGrid
Imports DevExpress.XtraGrid
Public Class TablasTip
    Public Function CargarGRIDTip(ByVal STRSql As String) As GridControl
        Dim TbDatos As New DataTable
        Dim GridDatosCargar As New DevExpress.XtraGrid.GridControl
        Dim negociogen As New SQL

        TbDatos = negociogen.EjecutarSelect(STRSql, NEGGeneralAdvGrid.Grid.tipoAcceso.MultiUsuarioReadWrite)
        GridDatosCargar.DataSource = TbDatos
        Return GridDatosCargar


    End Function


End Class
