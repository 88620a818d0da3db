' Lets the user choose which columns of a DevExpress grid's first view are shown, and applies that
' choice when the form closes. The constructor builds two tables with the same four-column layout
' and splits the view's columns between them by their current Visible flag. The move buttons copy
' rows from one table to the other and rebind both lists. Closing looks up each row's field name
' in the view and sets its column's Visible to match the table the row ended in.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout

Public Class frmVerColumnas


    Dim DTNoVisibles As New DataTable
    Dim DTVisibles As New DataTable
    ''' <summary>
    ''' Declared as Object, so the Columns members are resolved at run time and work for either view
    ''' type.
    ''' </summary>
    Dim VistaActual As Object

    Public Sub New(ByVal _GC As DevExpress.XtraGrid.GridControl)
        ' Llamada necesaria para diseñador.
        InitializeComponent()

        ' Crear DTNoVisibles (Estructura)
        CargarColumnas(DTVisibles)
        ' Both tables need identical structure, because rows are later copied between them by
        ' position.
        CargarColumnas(DTNoVisibles)

        If _GC.MainView.Name = "GridView1" Then
            VistaActual = New DevExpress.XtraGrid.Views.Grid.GridView
            ' Either branch ends with VistaActual holding the control's first view, _GC.Views(0).
            VistaActual = _GC.Views(0)
        Else
            VistaActual = New DevExpress.XtraGrid.Views.Layout.LayoutView
            VistaActual = _GC.Views(0)
        End If

        CargarDatos()
    End Sub

    ''' <summary>
    ''' Columns are read by index everywhere: 0 is the caption, 1 a flag, 2 the field name used to
    ''' find the grid column, and 3 is empty.
    ''' </summary>
    Private Sub CargarColumnas(ByVal Dt As DataTable)
        Dt.Columns.Add("Col")
        Dt.Columns.Add("Existe")
        Dt.Columns.Add("DataField")
        Dt.Columns.Add("Tipo")
    End Sub

    ''' <summary>
    ''' A column with Visible = False goes to DTNoVisibles, so each grid column lands in exactly one
    ''' table.
    ''' </summary>
    Private Sub CargarDatos()
        ' Cargo las Columnas Visibles
        For i As Integer = 0 To VistaActual.Columns.Count - 1
            If VistaActual.Columns(i).Visible = True Then
                Dim DR As DataRow = DTVisibles.NewRow
                '0 Nombre del Campo (Lo visible al usuario)
                DR(0) = VistaActual.Columns.Item(i).Caption.ToString
                DR(1) = "S"
                '2 Nombre del campo (El nmbre del campo real, su DataField)
                DR(2) = VistaActual.Columns.Item(i).FieldName.ToString
                DR(3) = ""
                DTVisibles.Rows.Add(DR)
            Else
                Dim DR As DataRow = DTNoVisibles.NewRow
                '0 Nombre del Campo (Lo visible al usuario)
                DR(0) = VistaActual.Columns.Item(i).Caption.ToString
                DR(1) = "S"
                '2 Nombre del campo (El nmbre del campo real, su DataField)
                DR(2) = VistaActual.Columns.Item(i).FieldName.ToString
                DR(3) = ""
                DTNoVisibles.Rows.Add(DR)
            End If
        Next
        CargarGrid()
    End Sub

    ''' <summary>
    ''' Hides the helper columns so each list shows only the caption.
    ''' </summary>
    Private Sub CargarGrid()
        GCVisibles.DataSource = DTVisibles
        GVVisibles.Columns(1).Visible = False
        GVVisibles.Columns(2).Visible = False
        GVVisibles.Columns(3).Visible = False
        GCNoVisibles.DataSource = DTNoVisibles
        GVNoVisibles.Columns(1).Visible = False
        GVNoVisibles.Columns(2).Visible = False
        GVNoVisibles.Columns(3).Visible = False
    End Sub

    Private Sub btnOcultarUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarUna.Click
        RecorrerSeleccionados(GVVisibles, GVNoVisibles, DTVisibles, DTNoVisibles)
        CargarGrid()
    End Sub

    Private Sub btnVerUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerUna.Click
        RecorrerSeleccionados(GVNoVisibles, GVVisibles, DTNoVisibles, DTVisibles)
        CargarGrid()
    End Sub

    Private Sub RecorrerSeleccionados(ByVal GV_Quitar As DevExpress.XtraGrid.Views.Grid.GridView, ByVal GV_Poner As DevExpress.XtraGrid.Views.Grid.GridView, ByVal DT_Quitar As DataTable, ByVal DT_Poner As DataTable)
        ' Each pass reads only the first selected row. Deleting it and accepting changes removes
        ' it from the table, so the loop relies on the next selected row then being at index 0.
        ' For example, with 3 rows selected the loop runs 3 times and takes the first remaining
        ' selected row each time.
        For i = 0 To GV_Quitar.SelectedRowsCount - 1
            Dim DR As DataRow = DT_Poner.NewRow
            Dim DRV As DataRowView = CType(GV_Quitar.GetRow(GV_Quitar.GetSelectedRows(0)), System.Data.DataRowView)
            DR(0) = DRV(0).ToString 'Nombre de la columna (visible)
            DR(1) = DRV(1).ToString
            DR(2) = DRV(2).ToString 'Nombre Campo Original
            DR(3) = DRV(3).ToString 'vacio
            DT_Poner.Rows.Add(DR)
            DRV.Delete()
            ' AcceptChanges turns the deleted row into a real removal instead of a row marked
            ' Deleted.
            DT_Quitar.AcceptChanges()
        Next

        GV_Quitar.MoveFirst()

        DT_Poner.AcceptChanges()
    End Sub


    Private Sub btnVerTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerTodas.Click
        RecorrerTodos(GVNoVisibles, GVVisibles, DTNoVisibles, DTVisibles)
        CargarGrid()
    End Sub

    Private Sub btnOcultarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarTodas.Click
        RecorrerTodos(GVVisibles, GVNoVisibles, DTVisibles, DTNoVisibles)
        CargarGrid()
    End Sub

    Private Sub RecorrerTodos(ByVal GV_Quitar As DevExpress.XtraGrid.Views.Grid.GridView, ByVal GV_Poner As DevExpress.XtraGrid.Views.Grid.GridView, ByVal DT_Quitar As DataTable, ByVal DT_Poner As DataTable)
        GV_Quitar.MoveFirst()
        ' Copies every row in table order, then empties the source table in one step; the MoveNext
        ' calls only move the focused row.
        For i = 0 To DT_Quitar.Rows.Count - 1
            Dim DR As DataRow = DT_Poner.NewRow
            Dim DRV As DataRow = DT_Quitar.Rows(i)
            DR(0) = DRV(0).ToString 'Nombre de la columna (visible)
            DR(1) = DRV(1).ToString
            DR(2) = DRV(2).ToString 'Nombre Campo Original
            DR(3) = DRV(3).ToString 'vacio
            DT_Poner.Rows.Add(DR)
            GV_Quitar.MoveNext()
        Next

        DT_Quitar.Rows.Clear()

        DT_Quitar.AcceptChanges()
        DT_Poner.AcceptChanges()
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        ' Every field name appears in only one table, so showing and hiding never touch the same
        ' column.
        MostrarColumnas()
        OcultarColumnas()
        Me.Close()
    End Sub

    Private Sub MostrarColumnas()
        For i = 0 To DTVisibles.Rows.Count - 1
            ' Looks up the grid column by the field name kept in column 2, not by its caption.
            VistaActual.Columns(DTVisibles.Rows(i)(2).ToString).Visible = True
        Next
    End Sub

    Private Sub OcultarColumnas()
        For i = 0 To DTNoVisibles.Rows.Count - 1
            VistaActual.Columns(DTNoVisibles.Rows(i)(2).ToString).Visible = False
        Next
    End Sub
End Class
