' Shows a search grid filled from a named table, a free SELECT or a ready DataTable, and on
' double-click either returns the chosen row's values through public fields or passes the row to
' negocioFichas.EditarRelacion so it is linked into the caller's container. The constructor that
' is called picks the mode: column names set ColDesc for returning values, the titled one sets
' soloMostrar for viewing only, and the others keep a container and relation table for linking.
' Each load routine hides column 0 and keeps the bound table in dtCuadroBusqueda for
' EditarRelacion. The context menu can instead open a new record form for the table.
Imports System.Windows.Forms
Public Class FRMBuscar
    Private negocioGeneral As New NEGGeneral.General
    Private negocioFichas As New NEGFichas.General
    Private _tabla As String
    Private txtidrelacion As TextBox
    Private controlContenedor As Control
    Private dtCuadroBusqueda As DataTable
    Private nomTablarel As String
    Private dtSeguridadUsuario As New DataTable
    Private _parametro As Object
    Private negfichasFinanciero As New NEGFichas.Financiero
    ''' <summary>
    ''' Only the constructor that takes a window title sets this to True; double-click then just
    ''' closes, with nothing returned or linked.
    ''' </summary>
    Private soloMostrar As Boolean = False
    ''' <summary>
    ''' Passed on to EditarRelacion. Only the SplitContainer constructor can set it to True, and its
    ''' parameter defaults to True; the GroupBox and Consulta constructors leave it at False.
    ''' </summary>
    Private esFormularioNormal As Boolean
    Private IdUsuarioActual As Integer
    Private ColDesc As String
    Private ColID As String
    Private ColOpcional1 As String
    Private ColOpcional2 As String
    ''' <summary>
    ''' These four are filled only in column-return mode and are read by the caller after the window
    ''' closes; they stay Nothing if the user closes through the menu.
    ''' </summary>
    Public DevolverColID As String
    Public DevolverColDesc As String
    Public DevolverColOpcional1 As String
    Public DevolverColOpcional2 As String

    Public Property tabla() As String
        Get
            Return _tabla
        End Get
        Set(ByVal value As String)
            _tabla = value
        End Set
    End Property

    Sub New(ByVal nombreTablaBuscar As String, ByVal TabFichaParametro As Janus.Windows.UI.Tab.UITab, ByVal nombreTablaRel As String, ByVal dtSeguridadUsu As DataTable, ByVal pIdUsuarioActual As Integer, Optional ByVal parametro As Object = 0, Optional ByVal dtConsulta As DataTable = Nothing)
        dtSeguridadUsuario = dtSeguridadUsu
        InitializeComponent()
        tabla = nombreTablaBuscar
        controlContenedor = TabFichaParametro
        nomTablarel = nombreTablaRel
        esFormularioNormal = False
        _parametro = parametro
        IdUsuarioActual = pIdUsuarioActual
        ' A DataTable the caller supplies is bound as it is, so the database query for the table
        ' is skipped; every constructor follows this same choice.
        If dtConsulta Is Nothing Then
            CargarGridBusqueda(tabla)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If

        Me.Text = "Buscar " + tabla
    End Sub

    ''' <summary>
    ''' View-only variant with no container and no security table. dtSeguridadUsuario stays the
    ''' empty table from its declaration, so "Nuevo" finds no row, the (0) index throws, and the
    ''' catch shows the message.
    ''' </summary>
    Sub New(ByVal nombreTablaBuscar As String, ByVal pTituloVentana As String, ByVal pIdUsuarioActual As Integer, Optional ByVal parametro As Object = 0, Optional ByVal dtConsulta As DataTable = Nothing)
        InitializeComponent()
        soloMostrar = True
        tabla = nombreTablaBuscar
        _parametro = parametro
        esFormularioNormal = False
        If dtConsulta Is Nothing Then
            CargarGridBusqueda(tabla)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If
        Me.Text = pTituloVentana
        IdUsuarioActual = pIdUsuarioActual
    End Sub

    ''' <summary>
    ''' GroupBox variant; it never sets esFormularioNormal, so linking always runs with False.
    ''' </summary>
    Sub New(ByVal nombreTablaBuscar As String, ByVal pGroupBox As GroupBox, ByVal nombreTablaRel As String, ByVal dtSeguridadUsu As DataTable, ByVal pIdUsuarioActual As Integer, Optional ByVal parametro As Object = 0, Optional ByVal dtConsulta As DataTable = Nothing)
        dtSeguridadUsuario = dtSeguridadUsu
        InitializeComponent()
        tabla = nombreTablaBuscar
        controlContenedor = pGroupBox
        nomTablarel = nombreTablaRel
        _parametro = parametro
        If dtConsulta Is Nothing Then
            CargarGridBusqueda(tabla)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If
        Me.Text = "Buscar " + tabla
        IdUsuarioActual = pIdUsuarioActual
    End Sub

    ''' <summary>
    ''' SplitContainer variant, the only one where the caller chooses esFormularioNormal.
    ''' </summary>
    Sub New(ByVal nombreTablaBuscar As String, ByVal splitPrincipal As SplitContainer, ByVal nombreTablaRel As String, ByVal dtSeguridadUsu As DataTable, ByVal pIdUsuarioActual As Integer, Optional ByVal pesFormularioNormal As Boolean = True, Optional ByVal parametro As Object = 0, Optional ByVal dtConsulta As DataTable = Nothing)
        esFormularioNormal = pesFormularioNormal
        dtSeguridadUsuario = dtSeguridadUsu
        InitializeComponent()
        tabla = nombreTablaBuscar
        controlContenedor = splitPrincipal
        nomTablarel = nombreTablaRel
        IdUsuarioActual = pIdUsuarioActual
        _parametro = parametro
        If dtConsulta Is Nothing Then
            CargarGridBusqueda(tabla)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If

        Me.Text = "Buscar " + tabla
    End Sub

    ''' <summary>
    ''' Same as the first UITab constructor but without a security table, so the "Nuevo" menu item
    ''' ends in the error message for the same reason as the view-only variant.
    ''' </summary>
    Sub New(ByVal nombreTablaBuscar As String, ByVal TabFichaParametro As Janus.Windows.UI.Tab.UITab, ByVal nombreTablaRel As String, ByVal pIdUsuarioActual As Integer, Optional ByVal parametro As Object = 0, Optional ByVal dtConsulta As DataTable = Nothing)
        InitializeComponent()
        tabla = nombreTablaBuscar
        controlContenedor = TabFichaParametro
        nomTablarel = nombreTablaRel
        esFormularioNormal = False
        _parametro = parametro
        IdUsuarioActual = pIdUsuarioActual
        If dtConsulta Is Nothing Then
            CargarGridBusqueda(tabla)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If

        Me.Text = "Buscar " + tabla
    End Sub

    ''' <summary>
    ''' Consulta is SQL run as it is through EjecutarSelect. No title, user id or parameter is set
    ''' here, so IdUsuarioActual stays 0 and _parametro stays Nothing.
    ''' </summary>
    Sub New(ByVal Consulta As String, ByVal nombreTablaBuscar As String, ByVal TabFichaParametro As Janus.Windows.UI.Tab.UITab, ByVal nombreTablaRel As String, Optional ByVal dtConsulta As DataTable = Nothing)
        InitializeComponent()
        tabla = nombreTablaBuscar
        controlContenedor = TabFichaParametro
        nomTablarel = nombreTablaRel
        If dtConsulta Is Nothing Then
            CargarGridBusquedaSelect(Consulta)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If
    End Sub

    ''' <summary>
    ''' Column-return mode. Double-click reads ID and description by position (columns 0 and 1), not
    ''' by ColumnaID, so the query must put them first; the optional columns are looked up by name.
    ''' </summary>
    Sub New(ByVal ColumnaDescripcion As String, ByVal ColumnaID As String, ByVal Consulta As String, Optional ByVal ColumnaOpcional1 As String = "", Optional ByVal ColumnaOpcional2 As String = "", Optional ByVal dtConsulta As DataTable = Nothing)
        InitializeComponent()
        ColDesc = ColumnaDescripcion
        ColID = ColumnaID
        ColOpcional1 = ColumnaOpcional1
        ColOpcional2 = ColumnaOpcional2
        If dtConsulta Is Nothing Then
            CargarGridBusquedaSelect(Consulta)
        Else
            CargarGridBusquedaDataTable(dtConsulta)
        End If
    End Sub

    Private Sub frmBuscar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Styles go on at Load, after the constructor has already bound the data.
        Me.negocioGeneral.CargarEstilosGridNaranja(Me.TDBGBuscar)
    End Sub

    Private Sub ContextMenuStripBuscar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStripBuscar.ItemClicked
        Dim frmFicha As New PREFormFicha.FormFicha
        Select Case e.ClickedItem.ToString
            Case "Nuevo"
                Dim nombreFicha As String = negocioGeneral.DameNombres(Me.Name.ToString, NEGGeneral.General.tipNombre.tipForm)
                Try
                    ' The record form lives in the entity's own library in DLLEXTERNAS, named in the security table as for its table window;
                    ' its class takes the case of that row (op<Tabla>_T_General gives <Tabla>_F_General), tabla stays as the caller's boxes name it.
                    Dim fila As DataRow = dtSeguridadUsuario.Select("NombreInterno='op" & _tabla & "_T_General'")(0)
                    Dim ensamblado As String = fila("NombreEnsamblado").ToString
                    ' Mid from position 3 drops the two-letter "op" prefix before DameNombres. The
                    ' DLL is loaded by file path, so a missing file or class lands in the catch
                    ' below.
                    frmFicha = CType(Activator.CreateInstanceFrom(My.Application.Info.DirectoryPath & "\DLLEXTERNAS\" & ensamblado & ".dll", ensamblado + "." + negocioGeneral.DameNombres(Mid(fila("NombreInterno").ToString, 3), NEGGeneral.General.tipNombre.NOMF)).Unwrap(), PREFormFicha.FormFicha)
                    frmFicha.abiertoDesdeBusqueda = True
                    frmFicha.estadoPrincipal = PREFormFicha.FormFicha.tipestadoPrincipal.Nuevo
                    ' Owner must be set when this window is shown; if it is Nothing, this line
                    ' throws and the catch reports it.
                    frmFicha.NomFormularioLlamador = Me.Owner.Name.ToString 'necesario para saber si se esta llamando a un formulario normal o una tab
                    frmFicha.CargaFormulario(dtSeguridadUsuario, IdUsuarioActual)
                    ' No table window takes its Aceptar (once saved) and Cerrar here, and the modal record has no border to close it by.
                    AddHandler frmFicha.Event_TBtnAceptar_Click, AddressOf frmFicha.Close
                    AddHandler frmFicha.Event_TBtnCerrar_Click, AddressOf frmFicha.Close
                    negocioGeneral.AbrirVentana(frmFicha, Me, NEGGeneral.General.tipoFormulario.tipFormulario)
                    ' The search closes after handing off to the record form, so this path returns
                    ' nothing to the caller.
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "btnNuevoReg_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' caso is the table name. CargarGrid binds the grid itself, and the source is read back below.
    ''' Merging columns 0 and 1 groups equal neighbouring values. Column 0 is hidden but still read
    ''' on double-click.
    ''' </summary>
    Public Sub CargarGridBusqueda(ByVal caso As String)
        Dim cCol As Collection = New Collection
        Dim cOrd As Collection = New Collection
        TDBGBuscar.Splits(0).Caption = "Buscar "
        TDBGBuscar.Tag = Me.Tag
        Try
            'se envia control filtrar el cual filtra los si dados de baja y los que estan activos de baja la normal
            negocioFichas.CargarGrid(TDBGBuscar, " ", NEGGeneral.General.tipoConsulta.Ficha, NEGGeneral.General.tipoAcceso.normal, _parametro, caso, False)
            With Me.TDBGBuscar.Splits(0)
                .DisplayColumns(0).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
                .DisplayColumns(1).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
            End With
            TDBGBuscar.Splits(0).DisplayColumns(0).Visible = False
            ' DataSource is converted to DataTable here; any other source type throws inside the
            ' Try and shows the error.
            dtCuadroBusqueda = TDBGBuscar.DataSource
        Catch ex As Exception
            ' The AbortRetryIgnore answer is ignored, so the grid keeps whatever had loaded before
            ' the failure.
            MessageBox.Show(ex.Message, "Cargar Grid Busqueda", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same grid setup as CargarGridBusqueda, but the rows come from a raw SELECT instead of the
    ''' table loader.
    ''' </summary>
    Public Sub CargarGridBusquedaSelect(ByVal Consulta As String)
        Dim cCol As Collection = New Collection
        Dim cOrd As Collection = New Collection
        TDBGBuscar.Splits(0).Caption = "Buscar "
        TDBGBuscar.Tag = Me.Tag
        Try
            TDBGBuscar.DataSource = negocioFichas.EjecutarSelect(Consulta, NEGGeneral.General.tipoAcceso.normal)
            With Me.TDBGBuscar.Splits(0)
                .DisplayColumns(0).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
                .DisplayColumns(1).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
            End With
            TDBGBuscar.Splits(0).DisplayColumns(0).Visible = False
            dtCuadroBusqueda = TDBGBuscar.DataSource
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Grid Busqueda", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the caller's table directly, so its column 0 is hidden and treated as the ID.
    ''' </summary>
    Public Sub CargarGridBusquedaDataTable(ByVal pdtConsulta As DataTable)
        Dim cCol As Collection = New Collection
        Dim cOrd As Collection = New Collection
        TDBGBuscar.Splits(0).Caption = "Buscar "
        TDBGBuscar.Tag = Me.Tag
        Try
            TDBGBuscar.DataSource = pdtConsulta
            With Me.TDBGBuscar.Splits(0)
                .DisplayColumns(0).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
                .DisplayColumns(1).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.MergeRepeating
            End With
            TDBGBuscar.Splits(0).DisplayColumns(0).Visible = False
            dtCuadroBusqueda = TDBGBuscar.DataSource
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Grid DataTable", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TDBGBuscar_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGBuscar.DoubleClick 'Devuelve las columnas seleccionadas
        If Not soloMostrar Then
            ' In VB, Nothing <> "" is False, so constructors that never set ColDesc take the
            ' linking branch. Example: the UITab constructor leaves ColDesc Nothing, so
            ' EditarRelacion runs.
            If ColDesc <> "" Then
                ' Values come from the current row; a DBNull cell becomes an empty string through
                ' Convert.ToString.
                DevolverColID = Convert.ToString(TDBGBuscar.Columns(0).Value)
                DevolverColDesc = Convert.ToString(TDBGBuscar.Columns(1).Value)
                If ColOpcional1 <> "" Then
                    DevolverColOpcional1 = Convert.ToString(TDBGBuscar.Columns(ColOpcional1).Value)
                End If
                If ColOpcional2 <> "" Then
                    DevolverColOpcional2 = Convert.ToString(TDBGBuscar.Columns(ColOpcional2).Value)
                End If
            Else
                ' Gives EditarRelacion the whole search table plus the grid, which carries the
                ' selected row, so it can link that row into controlContenedor under nomTablarel.
                negocioFichas.EditarRelacion(controlContenedor, dtCuadroBusqueda, TDBGBuscar, nomTablarel, tabla, esFormularioNormal)
            End If
        End If
        ' The window closes on every double-click, whichever mode it is in.
        Me.Close()
    End Sub

End Class
