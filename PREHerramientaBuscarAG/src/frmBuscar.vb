' Shows a lookup window that fills a grid from SQL Server and hands back the row the user
' double-clicks. The constructor stores the load mode and its text, the Load handler sets the
' caption and calls CargarAdvancedGRID, and the double-click handler stores the chosen row and
' closes the form. Callers read FilaADevolver after the form closes; it stays Nothing if the form
' is closed with Escape.
Imports NEGGeneralAdvGrid

Public Class frmBuscar
    Private NGSQL As New NEGGeneralAdvGrid.SQL
    Dim cadenaSQL As String
    Dim nombreEXTERNO As String
    Dim RutaDocumento As String
    Dim nombreTABLAPRINC As String
    Dim colID As String
    Dim colDESC As String
    ''' <summary>
    ''' Set only by a double-click on a row cell, just before the form closes.
    ''' </summary>
    Public FilaADevolver As DataRowView
    Dim tipCARGA As Integer

    ''' <summary>
    ''' There are only three distinct values: each later name equals Procedimiento (1) or Consulta
    ''' (2), so for example StoredProcedure runs its text as a plain query without EXEC.
    ''' </summary>
    Public Enum TipoCarga
        Tabla = 0
        Procedimiento = 1
        Consulta = 2
        SenTencia = Procedimiento
        BuscarActivos = Procedimiento
        ControlHijoconPadre = Procedimiento
        Query = Procedimiento
        Presentar = Procedimiento
        Cargar_TODOS_CLIENTE = Procedimiento
        SoloTextoyValor = Procedimiento
        TipoSQL = Consulta
        DATATABLE = Consulta
        SQL = Consulta
        StoredProcedure = Consulta
        Eventual = Consulta
    End Enum

    ''' <summary>
    ''' The meaning of pNombre depends on pcarga: a table name for Tabla, a procedure name plus any
    ''' arguments for Procedimiento, or a full statement for Consulta. pNombreTablaPrincipal is only
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal pcarga As TipoCarga, ByVal pNombre As String, ByVal pNombreExterno As String, ByVal pNombreTablaPrincipal As String)
        MyBase.New()
        InitializeComponent()
        tipCARGA = pcarga
        nombreEXTERNO = pNombreExterno
        cadenaSQL = pNombre
        nombreTABLAPRINC = pNombreTablaPrincipal
    End Sub

    Private Sub frmBuscar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmBuscar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = nombreEXTERNO
            CargarAdvancedGRID()
        Catch ex As Exception
            ' A load failure is reported here or inside CargarAdvancedGRID, and the form stays
            ' open.
            MessageBox.Show(ex.Message, "frmBuscar_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarAdvancedGRID()
        Try

            ' With cadenaSQL "Clientes", Tabla sends "SELECT Clientes.*FROM Clientes", and
            ' Procedimiento sends "EXEC Clientes". A value outside 0–2 matches no case, so the
            ' data source is left unset.
            Select Case tipCARGA
                Case TipoCarga.Tabla
                    GC.DataSource = NGSQL.EjecutarSelect("SELECT " & cadenaSQL & ".*" & "FROM " & cadenaSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.SqlServer)
                Case TipoCarga.Procedimiento
                    GC.DataSource = NGSQL.EjecutarSelect("EXEC " & cadenaSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.SqlServer)
                Case TipoCarga.Consulta
                    GC.DataSource = NGSQL.EjecutarSelect(cadenaSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.SqlServer)
            End Select

            'Establece que la primer columna NO sea visible
            '------------------------------------------------
            GV.Columns(0).Visible = False
            'Optimiza el ancho de cada columna
            '---------------------------------
            GV.BestFitColumns()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarAdvancedGRID", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GC_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GC.DoubleClick
        Try
            ' Only a double-click on a row cell returns the focused row; elsewhere on the grid it is
            ' ignored. The cast needs the data source to give DataRowView rows.
            If Not GV.CalcHitInfo(GC.PointToClient(Control.MousePosition)).InRowCell Then Exit Sub
            FilaADevolver = DirectCast(GV.GetRow(GV.FocusedRowHandle), DataRowView)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GC_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
