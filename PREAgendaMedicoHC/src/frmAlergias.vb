' Lists, adds, edits and deletes the allergy records of one clinical history, whose id comes in
' through the constructor. Loading fills the type combo and then the grid. Focusing a grid row
' copies its ids, type and description into the edit controls. New and Edit only unlock those
' controls and show Save and Cancel. Save creates a row first when Nuevo is set, then updates type
' and description by idHCAlergia and reloads the grid.
Imports NEGFichas
Imports NEGGeneralAdvGrid

Public Class frmAlergias

    ''' <summary>
    ''' pidHC filters the grid query and is the parent id given to new rows.
    ''' </summary>
    Public Sub New(ByVal pidHC As Integer)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        idHC = pidHC

    End Sub

#Region "Declaraciones"
    Dim NGSql As New NEGGeneralAdvGrid.SQL

    Dim NGFicha As New NEGFichas.General
    Dim idHC As Integer
    Dim idHCAlergia As Integer
    Dim idTipAlergia As Integer

    Dim STRSql As String

    ''' <summary>
    ''' Set by the toolbar buttons and the double click; when True, Save must create the row before
    ''' updating it.
    ''' </summary>
    Dim Nuevo As Boolean

#End Region

#Region "Eventos"

    Private Sub frmAlergias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is filled before the grid, so type values taken from rows have list items to
        ' match.
        cargarCombos(cmbTipAlergia)
        CargarAlergias()

    End Sub

    Private Sub cmdGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGuardar.Click

        If Nuevo Then
            ' insertarId creates an empty row under idHC with the new id, so the same UPDATE below
            ' serves both new and edited records.
            idHCAlergia = NGFicha.CalcularIdMaximo("HCAlergia", Nothing)
            NGFicha.insertarId("HCAlergia", "HC", idHC, idHCAlergia)
        End If
        ' Single quotes are doubled so the description stays inside the SQL literal; for example,
        ' it's becomes it''s.
        STRSql = "UPDATE HCAlergia SET  idTipAlergia ='" & idTipAlergia & "',  DescripcionAlergia ='" & Replace(txtAleDescripcion.Text, "'", "''") & "' WHERE idHCAlergia= " & idHCAlergia
        NGSql.EjecutarSQL(STRSql, Nothing)

        cmdGuardar.Visible = False
        cmdCancelar.Visible = False
        txtAleDescripcion.Enabled = False
        cmbTipAlergia.Enabled = False
        ' Reloading shows the saved values and locks the edit controls again.
        CargarAlergias()

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        cmdGuardar.Visible = False
        cmdCancelar.Visible = False
        txtAleDescripcion.Enabled = False
        cmbTipAlergia.Enabled = False
        ' Calls the row handler directly to put back the focused row's values, which discards
        ' unsaved edits.
        GVAlergias_FocusedRowChanged(GVAlergias, Nothing)

    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()

    End Sub

    Private Sub GVAlergias_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GVAlergias.DoubleClick
        Nuevo = False
        CargarDatosAlergia()

    End Sub

    Private Sub GVAlergias_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GVAlergias.FocusedRowChanged
        Try
            ' Columns are read by position in the order of the SELECT in CargarAlergias: 0 is
            ' idHCAlergia, 2 is idTipAlergia and 4 is DescripcionAlergia. Reordering that query
            ' breaks these reads.
            idHCAlergia = GVAlergias.GetFocusedRowCellValue(GVAlergias.Columns(0))
            ' Val turns an empty or null cell into 0.
            idTipAlergia = Val(Convert.ToString(GVAlergias.GetFocusedRowCellValue(GVAlergias.Columns(2))))
            cmbTipAlergia.SelectedValue = GVAlergias.GetFocusedRowCellValue(GVAlergias.Columns(2))
            txtAleDescripcion.Text = Convert.ToString(GVAlergias.GetFocusedRowCellValue(GVAlergias.Columns(4)))
            cmdGuardar.Visible = False
            cmdCancelar.Visible = False
            txtAleDescripcion.Enabled = False
            cmbTipAlergia.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbTipAlergia_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipAlergia.SelectedValueChanged
        ' Keeps idTipAlergia in step with the user's choice and skips the update when nothing is
        ' selected.
        If cmbTipAlergia.SelectedValue <> Nothing Then idTipAlergia = cmbTipAlergia.SelectedValue.ToString
    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Nuevo = True
        CargarDatosAlergia()
        txtAleDescripcion.Text = ""
        cmbTipAlergia.SelectedItem = 0

    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        Nuevo = False
        CargarDatosAlergia()

    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        If MsgBox("¿Esta seguro que desea eliminar la Alergia seleccionada?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Eliminar Alergia") = MsgBoxResult.Yes Then
            ' Deletes whichever row was last focused, then refreshes the grid.
            NGSql.EjecutarSelect("Delete from HCAlergia WHERE idHCAlergia= " & idHCAlergia, Nothing)
            CargarAlergias()
        End If
    End Sub

#End Region

#Region "Funciones"

    Private Sub CargarAlergias()

        GCAlergias.DataSource = NGSql.EjecutarSelect(" Select idHCAlergia,  idHC,  HCAlergia.idTipAlergia,  TipAlergia.DesTipAlergia ,  DescripcionAlergia " & _
                                    " from HCAlergia LEFT OUTER JOIN  TipAlergia ON HCAlergia.idTipAlergia=TipAlergia.idTipAlergia " & _
                                    " WHERE idHC=" & idHC, Nothing)
        ' Hides both ids and the type id, which leaves the type description and the allergy
        ' description visible.
        GVAlergias.Columns(0).Visible = False
        GVAlergias.Columns(1).Visible = False
        GVAlergias.Columns(2).Visible = False
        GVAlergias.BestFitColumns()
        txtAleDescripcion.Enabled = False
        cmbTipAlergia.Enabled = False

    End Sub

    Private Sub cargarCombos(ByVal combo As CLPComboBox.ComboBoxEx)
        Try
            ' Column names are built from the entity name. For example, if CbBuscarEntidad is
            ' TipAlergia, the combo uses DesTipAlergia and idTipAlergia from table TipAlergia.
            combo.DisplayMember = "Des" & combo.CbBuscarEntidad
            combo.ValueMember = "id" & combo.CbBuscarEntidad
            combo.DataSource = NGSql.EjecutarSelect("SELECT * FROM " & combo.CbBuscarEntidad, Nothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarDatosAlergia()

        ' Only unlocks the controls; their values come from the row focus handler, or are cleared
        ' by TBtnNuevo_Click.
        txtAleDescripcion.Enabled = True
        cmbTipAlergia.Enabled = True
        cmdGuardar.Visible = True
        cmdCancelar.Visible = True

    End Sub

#End Region

End Class
