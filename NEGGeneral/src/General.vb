Imports DATConSQLServer
''' <summary>
''' Ventanas, nombres y relaciones de NEGGeneralAdvGrid.GeneralResto, vistas de NEGGeneralAdvGrid.Grid
''' y la carga de las grids C1 de las fichas. No crea NEGFichas.General, que ya crea esta clase.
''' </summary>
Public Class General
    Inherits NEGGeneralAdvGrid.GeneralResto

    ''' <summary>
    ''' One connection serves every call, and parameters added to it accumulate until they are
    ''' cleared, so CargarGrid clears them when it finishes.
    ''' </summary>
    Private Conexion As New ConexionSQLSERVER
    Private gridVistas As New NEGGeneralAdvGrid.Grid

    Public Property NombreFormActual() As String
        Get
            Return gridVistas.NombreFormActual
        End Get
        Set(ByVal value As String)
            gridVistas.NombreFormActual = value
        End Set
    End Property

    ''' <summary>
    ''' The two TieneVista overloads are told apart only by the type of the third argument, an
    ''' Integer query id here and a String form name in the other.
    ''' </summary>
    Public Function TieneVista(ByVal IdUsuario As Integer, ByVal NombreForm As String, ByVal IdConsulta As Integer) As Integer
        Return gridVistas.TieneVista(IdUsuario, NombreForm, IdConsulta)
    End Function

    Public Function TieneVista(ByVal IdUsuario As Integer, ByVal Caso As String, ByVal NombreForm As String) As Integer
        Return gridVistas.TieneVista(IdUsuario, Caso, NombreForm)
    End Function

    ''' <summary>
    ''' Como NEGFichas.General.CargarGrid, pero devuelve la tabla: el texto SQL se ejecuta tal cual y
    ''' en otro caso el procedimiento (nombre antes de "_") &amp; "_" &amp; caso con @opcional y @caso.
    ''' </summary>
    Public Function CargarGrid(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal nombreForm As String, ByVal tipConsulta As tipoConsulta, _
                               ByVal tipAcceso As tipoAcceso, ByVal idTabla As Integer, Optional ByVal caso As String = "", _
                               Optional ByVal idUsuario As Integer = -1, Optional ByVal cargaDataSet As Boolean = False) As DataTable
        Dim dt As DataTable
        Try
            ' Both parameters are added on every call, including text SQL runs, where a statement
            ' that does not use them ignores them.
            Conexion.AgregarParametro("opcional", idTabla)
            Conexion.AgregarParametro("caso", caso)
            If tipConsulta <> tipoConsulta.Datatable Then
                ' An empty caso still leaves a trailing "_" on the procedure name.
                nombreForm = DameNombres(nombreForm, tipNombre.sp) & "_" & caso
            End If
            ' When a DataSet is loaded, only its first table is used and any others are dropped.
            If cargaDataSet Then
                dt = Conexion.CargarDataSet(nombreForm, tipConsulta, tipAcceso).Tables(0)
            Else
                dt = Conexion.CargarDataTable(nombreForm, tipConsulta, tipAcceso)
            End If
            ' The grid is bound only after a successful load, so a failed query leaves its
            ' previous DataSource in place and the exception reaches the caller.
            grid.DataSource = dt
            Return dt
        Finally
            ' Clearing in Finally keeps stale parameters from reaching the next query, even when
            ' this one fails.
            Conexion.Parametros.Clear()
        End Try
    End Function

    Public Sub CargarEstilosGridNaranja(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Try
            ' Only the first split is restyled, and errors are shown in a message box rather than
            ' thrown.
            grid.Splits(0).HeadingStyle.BackColor = System.Drawing.Color.Orange
            grid.Splits(0).HeadingStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            grid.Splits(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            grid.Splits(0).CaptionHeight = 23
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarEstilosGridNaranja", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub CargarVistaPrevia(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal apaisado As Boolean)
        Try
            ' Orientation is set before the preview opens and stays on the grid's print settings
            ' for later prints.
            grid.PrintInfo.PageSettings.Landscape = apaisado
            grid.PrintInfo.PrintPreview()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarVistaPrevia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
