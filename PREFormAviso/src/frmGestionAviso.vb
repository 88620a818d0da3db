''' <summary>
''' Manages the notices (rows of table Aviso) tied to the idTabla and idCfgCampo pair passed to the
''' constructor. On load it fills the notice-type combo and the grid. Selecting a grid row copies
''' that notice into the text box, combo and date pickers, and sets idAviso and the FechaIni and
''' FechaFin SQL fragments. The New and Edit toolbar buttons, or a double-click on the grid, set
''' NuevaLeyenda and show the accept and cancel buttons. Accept then runs an INSERT or UPDATE built
''' from those shared fields and reloads the grid, while Delete acts on whatever idAviso the last
''' selected row left.
''' </summary>
Public Class frmGestionAviso
    Private cuadroColor As New ColorDialog
    Private idPersonal As Integer
    ''' <summary>
    ''' True after New and False after Edit or a double-click; btnAceptar_Click uses it to choose
    ''' between GrabarLeyenda and ModificarLeyenda.
    ''' </summary>
    Private NuevaLeyenda As Boolean
    ''' <summary>
    ''' Holds the grid's DataTable after each reload in CargarLeyendas.
    ''' </summary>
    Private dtLeyendas As New DataTable
    Private negGeneral As New NEGGeneral.General
    Private negFichas As New NEGFichas.General
    ''' <summary>
    ''' Id of the current notice, read by update and delete; it is 0 until a row is selected or a
    ''' notice is saved.
    ''' </summary>
    Private idAviso As Integer
    Private idTabla As Integer
    Private idCfgCampo As Integer
    Private cadenaSQL As String
    Private FechaIni As String
    Private FechaFin As String

    Private Sub frmGestionAviso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is filled first so that a later row selection can set SelectedValue to a type
        ' id the list already holds.
        CargarCombo()
        CargarLeyendas()
    End Sub

    Public Sub New(ByVal pidTabla As Integer, ByVal pidCfgCampo As Integer)
        InitializeComponent()
        ' Both values stay fixed for the form's lifetime; they filter the grid and are stored in
        ' every new notice.
        idTabla = pidTabla
        idCfgCampo = pidCfgCampo

        ' FechaIni and FechaFin hold ready-made SQL fragments, either a quoted yyyyMMdd date or NULL.
        ' FechaFin starts as NULL because dtFechFin is unchecked by default.
        FechaIni = "'" & Format(dtFechIni.Value, "yyyyMMdd") & "'"
        FechaFin = "NULL"
    End Sub

    Private Sub TDBGLeyendas_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGLeyendas.RowColChange
        Try
            ' With an empty grid nothing is copied, and all fields keep their previous values.
            If TDBGLeyendas.RowCount > 0 Then
                ' Column indexes follow the SELECT * order in CargarLeyendas: 0 is the notice id,
                ' 3 the text, 4 the type id, 5 and 6 the dates, 7 the type id and 8 the type
                ' description from TipAviso.
                idAviso = CInt(TDBGLeyendas.Columns(0).CellText(TDBGLeyendas.Row))
                txtAviso.Text = TDBGLeyendas.Columns(3).CellText(TDBGLeyendas.Row)
                OcultarColumnas()
                cmbTipoAviso.SelectedValue = TDBGLeyendas.Columns(4).CellText(TDBGLeyendas.Row)
                cmbTipoAviso.Text = TDBGLeyendas.Columns(8).CellText(TDBGLeyendas.Row)
                If TDBGLeyendas.Columns(5).CellText(TDBGLeyendas.Row).ToString <> "" Then
                    ' Setting a picker's Value raises dtFechFin_ValueChanged, which recomputes
                    ' both date fragments from the pickers.
                    dtFechIni.Value = CDate(TDBGLeyendas.Columns(5).CellText(TDBGLeyendas.Row))
                    FechaIni = "'" & Format(dtFechIni.Value, "yyyyMMdd") & "'"
                Else
                    ' An empty start date gives NULL, and the picker keeps its previous value.
                    FechaIni = "NULL"
                End If

                If TDBGLeyendas.Columns(6).CellText(TDBGLeyendas.Row).ToString <> "" Then
                    dtFechFin.Value = CDate(TDBGLeyendas.Columns(6).CellText(TDBGLeyendas.Row))
                    FechaFin = "'" & Format(dtFechFin.Value, "yyyyMMdd") & "'"
                    dtFechFin.Checked = True
                Else
                    FechaFin = "NULL"
                    dtFechFin.Checked = False
                End If
                ' Setting dtFechFin.Value above can rerun dtFechFin_ValueChanged, which writes a
                ' quoted FechaIni. This line restores NULL for a row without a start date.
                If TDBGLeyendas.Columns(5).CellText(TDBGLeyendas.Row).ToString = "" Then FechaIni = "NULL"
            End If
        Catch ex As Exception
            ' Every handler here reports errors in a message box, captioned with the method name.
            MessageBox.Show(ex.Message, "TDBGLeyendas_RowColChange", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            If NuevaLeyenda Then
                GrabarLeyenda()
            Else
                ModificarLeyenda()
            End If
            ' Both save methods catch their own errors, so after a failed save the buttons are
            ' still hidden and the grid is still reloaded.
            btnAceptar.Visible = False
            btnCancelar.Visible = False
            ' Ninguno is the text box mode restored whenever editing ends, and TipTexto is the
            ' mode set when editing starts.
            txtAviso.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
            CargarLeyendas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        btnAceptar.Visible = False
        btnCancelar.Visible = False
        ' Cancel does not restore txtAviso, so the edited text stays until another row is
        ' selected.
        txtAviso.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
    End Sub

    Private Sub TBtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        ' The edit applies to the idAviso and values loaded by the last row selection.
        NuevaLeyenda = False
        btnAceptar.Visible = True
        btnCancelar.Visible = True
        txtAviso.CbTipoTexto = CLPTextBox.TipTexto.TipTexto
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            ' The delete runs with no confirmation, keyed only on idAviso, and reloads the grid.
            negFichas.EjecutarSQL("DELETE FROM AVISO WHERE IDAVISO=" & idAviso, Global.NEGGeneral.General.tipoAcceso.Escritura)
            CargarLeyendas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEliminar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ModificarLeyenda()
        Try
            ' Single quotes in the text are doubled, so it's becomes it''s. FechaIni and FechaFin
            ' go in unquoted because they already hold either a quoted date or NULL.
            negFichas.EjecutarSQL(" UPDATE AVISO SET  " & _
                                       " DESAVISO='" & Replace(txtAviso.Text, "'", "''") & "', " & _
                                       " IDTIPAVISO=" & cmbTipoAviso.SelectedValue & ", " & _
                                       " FECINICIO=" & FechaIni & ", " & _
                                       " FECFIN=" & FechaFin & " " & _
                                       " WHERE (IDAVISO = " & idAviso & ")", Global.NEGGeneral.General.tipoAcceso.Escritura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ModificarLeyenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GrabarLeyenda()
        Try
            ' The new id is stored in idAviso, so a later Edit or Delete without reselecting acts
            ' on this new notice.
            idAviso = negFichas.CalcularIdMaximo("Aviso", Global.NEGGeneral.General.tipoAcceso.Escritura)
            negFichas.EjecutarSQL("INSERT INTO AVISO " & _
                                  "(IDAVISO,DESAVISO,IDTIPAVISO,IDTABLA,IDCFGCAMPO,FECINICIO,FECFIN) " & _
                                  "VALUES (  " & _
                                  idAviso & " , " & _
                                  " '" & Replace(txtAviso.Text, "'", "''") & "', " & _
                                  " " & cmbTipoAviso.SelectedValue & ", " & _
                                  " " & idTabla & ", " & _
                                  " " & idCfgCampo & ", " & _
                                  " " & FechaIni & " , " & _
                                  " " & FechaFin & ")", Global.NEGGeneral.General.tipoAcceso.Escritura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GrabarLeyenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        ' New does not clear the text box, combo or dates, so their current values become the new
        ' notice.
        NuevaLeyenda = True
        btnAceptar.Visible = True
        btnCancelar.Visible = True
        txtAviso.CbTipoTexto = CLPTextBox.TipTexto.TipTexto
    End Sub

    Private Sub CargarLeyendas()
        Try
            ' The column positions used by OcultarColumnas and the row-change handler rely on
            ' SELECT * returning Aviso's columns followed by TipAviso's.
            cadenaSQL = " SELECT *  " & _
                        " FROM Aviso LEFT OUTER JOIN  TipAviso ON Aviso.idTipAviso = TipAviso.idTipAviso " & _
                        " WHERE (idTabla=" & idTabla & " AND idcfgCampo=" & idCfgCampo & ") "
            negGeneral.CargarGrid(TDBGLeyendas, cadenaSQL, Global.NEGGeneral.General.tipoConsulta.TextoSQL, Global.NEGGeneral.General.tipoAcceso.Escritura, -1)
            OcultarColumnas()
            dtLeyendas = CType(TDBGLeyendas.DataSource, DataTable)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarLeyendas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarCombo()
        Try
            negFichas.CargarCombo("TIPAVISO", "IDTIPAVISO", "DESTIPAVISO", 0, cmbTipoAviso, Global.NEGGeneral.General.tipoConsulta.TextoSQL, Global.NEGGeneral.General.tipoAcceso.Escritura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCombo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dtFechFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechFin.ValueChanged, dtFechIni.ValueChanged
        Try
            ' This handler serves both pickers and recomputes both fragments each time; an
            ' unchecked end picker gives NULL.
            If dtFechFin.Checked Then
                FechaFin = "'" & Format(dtFechFin.Value, "yyyyMMdd") & "'"
            Else
                FechaFin = "NULL"
            End If
            ' The start fragment is always quoted here, so once either picker changes, a notice
            ' that had no start date gains one on save.
            FechaIni = "'" & Format(dtFechIni.Value, "yyyyMMdd") & "'"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "dtFechFin_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub OcultarColumnas()
        ' This hides columns 0, 1, 2 and 4, including the notice id and type id. The text, the
        ' dates and the joined TipAviso columns stay visible.
        TDBGLeyendas.Splits.Item(0).DisplayColumns.Item(0).Visible = False
        TDBGLeyendas.Splits.Item(0).DisplayColumns.Item(1).Visible = False
        TDBGLeyendas.Splits.Item(0).DisplayColumns.Item(2).Visible = False
        TDBGLeyendas.Splits.Item(0).DisplayColumns.Item(4).Visible = False
    End Sub

    Private Sub TDBGLeyendas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGLeyendas.DoubleClick
        Try
            ' This mirrors TBtnEditar_Click, so a double-click on a row starts an update of the
            ' selected notice.
            NuevaLeyenda = False
            btnAceptar.Visible = True
            btnCancelar.Visible = True
            txtAviso.CbTipoTexto = CLPTextBox.TipTexto.TipTexto
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGLeyendas_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
