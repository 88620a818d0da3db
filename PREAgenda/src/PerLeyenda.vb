''' <summary>
''' Lets one staff member keep a list of legends, each holding a name, a background colour, a text
''' colour and an appointment type id. On load the grid is filled with that staff member's rows and
''' the type combo is bound. Picking a grid row copies its values into the editing controls and
''' remembers its id. The New and Edit buttons set the pending mode and show Accept and Cancel.
''' Accept inserts or updates from the controls and reloads the grid, and Delete removes the
''' remembered row.
''' </summary>
Public Class PerLeyenda
    ''' <summary>
    ''' Both colour buttons share one dialog, so it opens on whichever colour was picked last.
    ''' </summary>
    Dim cuadroColor As New ColorDialog
    ''' <summary>
    ''' Holds the id of the row last shown by RowColChange; edit and delete act on it, and it is 0
    ''' before any row change.
    ''' </summary>
    Dim idLeyenda As Int32
    Dim idPersonal As Int32
    Dim dtLeyendas As New DataTable
    Dim negGeneral As New NEGGeneral.General
    Dim negFichas As New NEGFichas.General
    ''' <summary>
    ''' Nuevo sets it to True and Editar to False; Accept reads it to choose between insert and
    ''' update.
    ''' </summary>
    Dim NuevaLeyenda As Boolean
    Dim cadenaSQL As String
    Dim tablaTipo As String

    Private Sub PerLeyenda_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarLeyendas()
        CargarCombo()
    End Sub

    Private Sub btnColorFondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFondo.Click
        ' If the dialog is cancelled, both colours stay as they were.
        If cuadroColor.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The control's colour is the only store of the pending value; the save methods read it
        ' back from here.
        txtColorFondo.BackColor = cuadroColor.Color
        txtMuestra.BackColor = cuadroColor.Color
    End Sub

    Private Sub btnColorLetra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorLetra.Click
        If cuadroColor.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtColorLetra.ForeColor = cuadroColor.Color
        txtMuestra.ForeColor = cuadroColor.Color
    End Sub

    ''' <summary>
    ''' Every query filters by or inserts this staff id. pTablaTipo is the table of the types the caller's
    ''' appointments take (TipCita here, TipAgeCita in the medical agenda), which the type combo lists.
    ''' </summary>
    Public Sub New(ByVal pidPersonal As Int32, Optional ByVal pTablaTipo As String = "TipCita")
        MyBase.New()
        InitializeComponent()
        idPersonal = pidPersonal
        tablaTipo = pTablaTipo
    End Sub

    Private Sub TDBGLeyendas_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGLeyendas.RowColChange
        Try

            If TDBGLeyendas.RowCount > 0 Then
                ' Columns are read by position: 0 is the id, 2 the name and 5 the type id, the
                ' same order GrabarLeyenda inserts.
                idLeyenda = TDBGLeyendas.Columns(0).CellText(TDBGLeyendas.Row)
                txtNombreLeyenda.Text = TDBGLeyendas.Columns(2).CellText(TDBGLeyendas.Row)
                ' Colours are stored as ToArgb integers, so FromArgb restores them; for example, a
                ' stored -16777216 gives opaque black.
                txtMuestra.ForeColor = Color.FromArgb(TDBGLeyendas.Columns("ColorLetra").CellText(TDBGLeyendas.Row))
                txtColorLetra.ForeColor = Color.FromArgb(TDBGLeyendas.Columns("ColorLetra").CellText(TDBGLeyendas.Row))
                txtMuestra.BackColor = Color.FromArgb(TDBGLeyendas.Columns("ColorFondo").CellText(TDBGLeyendas.Row))
                txtColorFondo.BackColor = Color.FromArgb(TDBGLeyendas.Columns("ColorFondo").CellText(TDBGLeyendas.Row))
                cmbTipoCita.SelectedValue = CInt(TDBGLeyendas.Columns(5).CellText(TDBGLeyendas.Row))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGLeyendas_RowColChange", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If NuevaLeyenda Then
            GrabarLeyenda()
        Else
            ModificarLeyenda()
        End If
        ' The buttons are hidden on both paths, and the reload shows what was stored.
        btnAceptar.Visible = False
        btnCancelar.Visible = False
        CargarLeyendas()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel only hides the buttons and leaves any edited values in the controls.
        btnAceptar.Visible = False
        btnCancelar.Visible = False
    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        NuevaLeyenda = False
        btnAceptar.Visible = True
        btnCancelar.Visible = True
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        ' Removes the row whose id was last selected, then reloads the grid.
        negFichas.EjecutarSQL("DELETE FROM PERLEYENDA WHERE IDPERLEYENDA=" & idLeyenda, Global.NEGGeneral.General.tipoAcceso.lectura)
        CargarLeyendas()

    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Close()
    End Sub
    Private Sub ModificarLeyenda()
        ' Quotes in the name are doubled so it stays one SQL literal; for example, O'Neil is
        ' written as 'O''Neil'.
        negFichas.EjecutarSQL("UPDATE PerLeyenda SET " & _
                               "  NomLeyenda='" & txtNombreLeyenda.Text.Replace("'", "''") & "', " & _
                               " ColorFondo=" & txtColorFondo.BackColor.ToArgb() & ", " & _
                               " ColorLetra=" & txtColorLetra.ForeColor.ToArgb() & ", " & _
                               " idTipCita=" & CInt(cmbTipoCita.SelectedValue()) & _
                               " WHERE IDPERLEYENDA = " & idLeyenda & "", Global.NEGGeneral.General.tipoAcceso.lectura)
    End Sub
    Private Sub GrabarLeyenda()
        ' With no column list, the values must follow the table's column order: new id, staff id,
        ' name, background, text colour, type id.
        negFichas.EjecutarSQL("INSERT INTO PerLeyenda VALUES (  " & negFichas.CalcularIdMaximo("PerLeyenda", Global.NEGGeneral.General.tipoAcceso.lectura) & " ,  " & _
                              idPersonal & ",  " & _
                              "'" & txtNombreLeyenda.Text.Replace("'", "''") & "',  " & _
                              txtColorFondo.BackColor.ToArgb() & ",  " & _
                              txtColorLetra.ForeColor.ToArgb() & ",  " & _
                              CInt(cmbTipoCita.SelectedValue()) & _
                              ")", Global.NEGGeneral.General.tipoAcceso.lectura)

    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        NuevaLeyenda = True
        btnAceptar.Visible = True
        btnCancelar.Visible = True
    End Sub

    Private Sub CargarLeyendas()
        ' Loads only this staff member's rows, and the grid's source is then kept in dtLeyendas.
        negGeneral.CargarGrid(TDBGLeyendas, "SELECT * FROM PERLEYENDA " &
                              "WHERE idpersonal=" & idPersonal & " ", Global.NEGGeneral.General.tipoConsulta.sModeloHistorico, Global.NEGGeneral.General.tipoAcceso.lectura, -1)
        dtLeyendas = TDBGLeyendas.DataSource
    End Sub

    Private Sub CargarCombo()
        Dim dt As New DataTable
        Try
            ' The combo's columns are derived from the table name; with TipCita they are idTipCita
            ' for the value and DesTipCita for the text, so any table passed must follow that
            ' pattern.
            cadenaSQL = "SELECT * FROM " & tablaTipo & " "
            cmbTipoCita.DataSource = negFichas.EjecutarSelect(cadenaSQL, Global.NEGGeneral.General.tipoAcceso.lectura)
            cmbTipoCita.ValueMember = "id" & tablaTipo
            cmbTipoCita.DisplayMember = "Des" & tablaTipo
        Catch ex As Exception
            ' On failure the combo stays unbound and the error is shown.
            MessageBox.Show(ex.Message, "CargarCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

End Class
