' Maintains the conditional-formatting rules stored in ConEstilo for one query (idConsulta) and
' applies them to a DevExpress GridView supplied by the caller. On load, CargarCombos fills the
' column combo from that external view's field names and the condition combo from
' CfgTipCondicionEstilo, then CargarGrid lists this query's rules in GridView1. Selecting a row
' copies its values into the edit boxes and its key into idConEstilo, which editing, saving and
' deleting then act on. Nuevo reserves and inserts a new key before the user fills it in, and
' btnAceptar writes every field back with an UPDATE. The toolbar's load and accept buttons turn
' each stored rule into a StyleFormatCondition on the external view.
Imports NEGGeneralAdvGrid
Imports NEGFichas
Imports NEGGeneral
Public Class frmEstilosGrid
    ''' <summary>
    ''' One dialog serves both colour buttons, so each opening starts from the colour last picked
    ''' with either one.
    ''' </summary>
    Dim cuadroColor As New ColorDialog()
    Dim idConsulta As Integer = -1
    ''' <summary>
    ''' Key of the rule being worked on, set by row selection or by Nuevo and read by the UPDATE and
    ''' DELETE statements.
    ''' </summary>
    Dim idConEstilo As Integer
    Dim NGGrid As New Grid
    Dim NGSql As New SQL
    Dim NegocioFichas As New NEGFichas.General
''' <summary>
''' The caller's view: its columns fill cmbColumnas and it receives the format conditions; the
''' constructor replaces this placeholder instance.
''' </summary>
Dim GridPV As New DevExpress.XtraGrid.Views.Grid.GridView
Dim TipoCarga As String
Dim nombreFormulario As String = "" ' toma el parametro para luego buscar los reportes segun su nombre
Dim nombreCaso As String = "" 'caso de menu: frecuente, completo..
''' <summary>
''' Limits CargarGrid to rules whose Consulta row belongs to this user.
''' </summary>
Dim idUsuario As Integer
    

Sub New(ByVal pidConsulta As Integer, ByVal pGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal pNombreFormulario As String, ByVal pIdUsuario As Integer)
    ' Llamada necesaria para el diseñador.
    InitializeComponent()
    idConsulta = pidConsulta
    idUsuario = pIdUsuario
    ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    nombreFormulario = pNombreFormulario
    GridPV = pGridView
    nombreFormulario = pNombreFormulario
    idUsuario = pIdUsuario
End Sub

''' <summary>
''' Combos are filled before the grid so that values copied into them from a selected row can match
''' their items.
''' </summary>
Private Sub frmHerramientaDiseños_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    CargarCombos()
    CargarGrid()

End Sub

Private Sub GridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
    ' The empty Catch swallows any conversion error, so a bad cell ends the copy without a
    ' message.
    Try
        If GridControl1.MainView.RowCount > 0 Then
            ' Every field is read from the focused row. A DBNull text cell shows as empty and a
            ' DBNull colour as the boxes' White, so no field keeps the previous row's value.
            idConEstilo = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "IdConEstilo")
            txtVal1.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "Valor1").ToString
            txtVal2.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "Valor2").ToString
            txtTamañoFuente.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "TamañoFuente").ToString
            ' The combo's ValueMember is IdCfgTipCondicionEstilo, so assigning the row's id
            ' selects the matching description.
            cmbCondiciones.SelectedValue = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "idCfgTipCondicionEstilo")
            ' Colours are stored as ToArgb integers; for example -16777216 becomes opaque black
            ' through Color.FromArgb.
            txtColorFondo1.BackColor = If(GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "ColorFondo").ToString = "", Color.White, Color.FromArgb(CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "ColorFondo"))))
            txtColorFondo2.BackColor = If(GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "ColorFondo2").ToString = "", Color.White, Color.FromArgb(CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "ColorFondo2"))))
            cmbColumnas.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle.ToString, "NombreColumna").ToString
        End If
    Catch ex As Exception

    End Try
End Sub

''' <summary>
''' Saves the edit panel into the existing row idConEstilo, which serves both edited rules and new
''' ones, since Nuevo has already inserted the new row. Quotes in typed text are doubled so that 5'0
''' is sent as '5''0'. Colours go out as ToArgb values, so white is stored as -1.
''' </summary>
Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        NegocioFichas.EjecutarSQL(" UPDATE ConEstilo " _
                                  & " SET " _
                                     & " IDCONSULTA=" & idConsulta & " , " _
                                     & " NombreColumna='" & cmbColumnas.Text.Replace("'", "''") & "'," _
                                     & " IdCfgTipCondicionEstilo='" & cmbCondiciones.SelectedValue() & "'," _
                                        & " Valor1='" & txtVal1.Text.Replace("'", "''") & "'," _
                                        & " Valor2='" & txtVal2.Text.Replace("'", "''") & "'," _
                                        & " ColorFondo='" & txtColorFondo1.BackColor.ToArgb() & "'," _
                                     & " ColorFondo2='" & txtColorFondo2.BackColor.ToArgb() & "'," _
                                      & " TamañoFuente='" & txtTamañoFuente.Text.Replace("'", "''") & "'" _
                                      & " WHERE idConEstilo=" & idConEstilo & " " _
                                      , NEGGeneral.General.tipoAcceso.Sistema)
        ' Restores the same display state as Cancelar, then reloads the grid so the list shows the
        ' saved values.
        BotonesVisibles(False)
        txtVal1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        txtVal2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        txtTamañoFuente.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        cmbCondiciones.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Ninguno
        cmbColumnas.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Ninguno   'antes del load

        CargarGrid()
End Sub
''' <summary>
''' Writes nothing; the boxes keep whatever was typed until another row is selected, and a row
''' inserted by Nuevo stays in the table.
''' </summary>
Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    BotonesVisibles(False)
    txtVal1.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
    txtVal2.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
    txtTamañoFuente.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
    cmbCondiciones.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Ninguno
    cmbColumnas.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Ninguno   'antes del load

End Sub

''' <summary>
''' Only the two value boxes are cleared; font size, colours and both combos carry over from the
''' last selected row.
''' </summary>
Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
    BotonesVisibles(True)
    txtVal1.Text = ""
    txtVal2.Text = ""
    txtVal1.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
    txtVal2.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
    txtTamañoFuente.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
    cmbCondiciones.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos
    cmbColumnas.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos 'antes del load
    ' The key comes from CalcularIdMaximo and is inserted at once, because btnAceptar only updates
    ' and needs the row to exist.
    idConEstilo = NegocioFichas.CalcularIdMaximo("ConEstilo", NEGGeneral.General.tipoAcceso.Sistema)
    NegocioFichas.insertarId("ConEstilo", idConEstilo)
End Sub

Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
    Me.Close()
End Sub

''' <summary>
''' Applies every stored rule of this query to the caller's view and keeps the form open. Conditions
''' are added without clearing earlier ones, so pressing it twice adds each rule twice. Unlike
''' CargarGrid, this query does not filter by user.
''' </summary>
Private Sub TBtnCargarDiseño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCargarDiseño.Click
    Dim dtDatosEst As New DataTable

    dtDatosEst = NGSql.EjecutarSelect("Select * from ConEstilo where idConsulta=" & idConsulta & "", Grid.tipoAcceso.Sistema)
    For i = 0 To dtDatosEst.Rows.Count - 1
        Dim formato As New DevExpress.XtraGrid.StyleFormatCondition
        ' The condition is added first and then configured; the settings below go to that same
        ' object.
        GridPV.FormatConditions.Add(formato)
        ' NombreColumna holds the field name chosen in cmbColumnas; Columns.Item looks it up.
        formato.Column = GridPV.Columns.Item(dtDatosEst.Rows(i).Item("NombreColumna").ToString)
        ' The stored id is used directly as the DevExpress condition value, so the ids in
        ' CfgTipCondicionEstilo must match those numbers.
        formato.Condition = CInt(dtDatosEst.Rows(i).Item("IdCfgTipCondicionEstilo").ToString())
        formato.Value1 = dtDatosEst.Rows(i).Item("Valor1").ToString()
        formato.Value2 = dtDatosEst.Rows(i).Item("Valor2").ToString()
        ' An empty or non-numeric TamañoFuente leaves the appearance's own font unchanged.
        If IsNumeric(dtDatosEst.Rows(i).Item("TamañoFuente")) Then
            formato.Appearance.Font = New Font("Tahoma", CSng(dtDatosEst.Rows(i).Item("TamañoFuente").ToString), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
        If Not dtDatosEst.Rows(i).Item("ColorFondo").ToString = "" Then
            formato.Appearance.BackColor = Color.FromArgb(CInt(dtDatosEst.Rows(i).Item("ColorFondo").ToString))
        End If
        If Not dtDatosEst.Rows(i).Item("ColorFondo2").ToString = "" Then
            formato.Appearance.BackColor2 = Color.FromArgb(CInt(dtDatosEst.Rows(i).Item("ColorFondo2").ToString))
        End If

        ' Paints from BackColor to BackColor2 left to right and colours the whole matching row
        ' rather than one cell.
        formato.Appearance.GradientMode = Drawing2D.LinearGradientMode.Horizontal
        formato.ApplyToRow = True
    Next
   
End Sub

''' <summary>
''' Deletes the rule whose key idConEstilo holds, which is the row last selected, after a Yes answer
''' and only while the grid has rows.
''' </summary>
Private Sub TBtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
    Dim resp As DialogResult

    resp = MessageBox.Show("Se va a eliminar permanentemente este estilo" _
                           + vbCrLf + "¿ Esta seguro que desea continuar ? ", "Eliminar estilo", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    If resp = Windows.Forms.DialogResult.Yes Then
        If GridView1.RowCount > 0 Then
            NegocioFichas.EjecutarSQL(" DELETE FROM ConEstilo " _
                                         & " WHERE idConEstilo=" & idConEstilo & " " _
                                     , NEGGeneral.General.tipoAcceso.Sistema)
        End If
        CargarGrid()
    End If

End Sub

''' <summary>
''' Opens the panel for the selected row: the boxes already hold its values and idConEstilo stays
''' its key.
''' </summary>
Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
    If GridView1.RowCount > 0 Then
        BotonesVisibles(True)
        txtVal1.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        txtVal2.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        txtTamañoFuente.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        cmbCondiciones.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos
        cmbColumnas.CbTipoTexto = CLPComboBox.ComboBoxEx.TipTexto.Alfanumericos 'antes del load
    End If


End Sub

''' <summary>
''' Repeats TBtnCargarDiseño's loop and then closes the form; any change to how a rule is applied
''' must be made in both places.
''' </summary>
Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click

    Dim dtDatosEst As New DataTable

    dtDatosEst = NGSql.EjecutarSelect("Select * from ConEstilo where idConsulta=" & idConsulta & " ", Grid.tipoAcceso.Sistema)

    For i = 0 To dtDatosEst.Rows.Count - 1
        Dim formato As New DevExpress.XtraGrid.StyleFormatCondition
        GridPV.FormatConditions.Add(formato)
        formato.Column = GridPV.Columns.Item(dtDatosEst.Rows(i).Item("NombreColumna").ToString)
        formato.Condition = CInt(dtDatosEst.Rows(i).Item("IdCfgTipCondicionEstilo").ToString())
        formato.Value1 = dtDatosEst.Rows(i).Item("Valor1").ToString()
        formato.Value2 = dtDatosEst.Rows(i).Item("Valor2").ToString()
        If IsNumeric(dtDatosEst.Rows(i).Item("TamañoFuente")) Then
            formato.Appearance.Font = New Font("Tahoma", CSng(dtDatosEst.Rows(i).Item("TamañoFuente").ToString), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
        If Not dtDatosEst.Rows(i).Item("ColorFondo").ToString = "" Then
            formato.Appearance.BackColor = Color.FromArgb(CInt(dtDatosEst.Rows(i).Item("ColorFondo").ToString))
        End If
        If Not dtDatosEst.Rows(i).Item("ColorFondo2").ToString = "" Then
            formato.Appearance.BackColor2 = Color.FromArgb(CInt(dtDatosEst.Rows(i).Item("ColorFondo2").ToString))
        End If

        formato.Appearance.GradientMode = Drawing2D.LinearGradientMode.Horizontal
        formato.ApplyToRow = True
    Next
    BotonesVisibles(False)
    Me.Close()

End Sub

''' <summary>
''' Restores a full layout from a file named after idConEstilo; for example key 12 reads
''' RECURSOS\TMP\TMPDiseño_12.xml under the application folder. Any error is only reported in a
''' message box.
''' </summary>
Private Sub CargarEstiloGrid()
    Try
        GridPV.RestoreLayoutFromXml(My.Application.Info.DirectoryPath + "\RECURSOS\TMP" + "\TMPDiseño_" & idConEstilo & ".xml", DevExpress.Utils.OptionsLayoutBase.FullLayout)
    Catch ex As Exception
        MessageBox.Show(ex.Message, "Cargar Diseño GridPV", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try
End Sub

Private Sub BotonesVisibles(ByVal pvisibles As Boolean)
    btnAceptar.Visible = pvisibles
    btnCancelar.Visible = pvisibles
End Sub

''' <summary>
''' Indexes follow the SELECT order in CargarGrid: 0 IdConEstilo stays visible; 1 IdConsulta and 6
''' to 10 (the two colours, TipoDegradado, TamañoFuente and idUsuario) are hidden; 2 to 5 keep their
''' state. Reordering the SELECT changes which columns these lines hide.
''' </summary>
Private Sub OcultarColumnas()
    GridView1.Columns.Item(0).Visible = True
    GridView1.Columns.Item(1).Visible = False
    GridView1.Columns.Item(6).Visible = False
    GridView1.Columns.Item(7).Visible = False
    GridView1.Columns.Item(8).Visible = False
    GridView1.Columns.Item(9).Visible = False
    GridView1.Columns.Item(10).Visible = False
    GridView1.OptionsView.ColumnAutoWidth = True

End Sub

Private Sub CargarGrid()

    ' The join with Consulta keeps only rules of this query whose Consulta is owned by idUsuario.
    GridControl1.DataSource = NGSql.EjecutarSelect("SELECT " _
        & "     ConEstilo.IdConEstilo, " _
        & " ConEstilo.IdConsulta, " _
        & " ConEstilo.NombreColumna, " _
        & " ConEstilo.idCfgTipCondicionEstilo, " _
        & " ConEstilo.Valor1, " _
        & " ConEstilo.Valor2, " _
        & " ConEstilo.ColorFondo, " _
        & " ConEstilo.ColorFondo2, " _
        & " ConEstilo.TipoDegradado, " _
        & " ConEstilo.TamañoFuente, " _
        & " Consulta.idUsuario" _
        & " FROM " _
        & "   ConEstilo INNER JOIN " _
        & "        Consulta ON ConEstilo.IdConsulta = Consulta.idConsulta" _
        & " WHERE (ConEstilo.idConsulta= " & idConsulta & " AND  " _
        & " Consulta.idUsuario=" & idUsuario & ")", Grid.tipoAcceso.Sistema)
    OcultarColumnas()

End Sub

''' <summary>
''' The column combo lists each FieldName of the caller's view, which is the text later saved as
''' NombreColumna and looked up with Columns.Item. The condition combo's members are set before its
''' DataSource.
''' </summary>
Private Sub CargarCombos()
    For i = 0 To GridPV.Columns.Count - 1
        cmbColumnas.Items.Add(GridPV.Columns.Item(i).FieldName)
    Next
    cmbCondiciones.ValueMember = "IdCfgTipCondicionEstilo"
    cmbCondiciones.DisplayMember = "DesCfgTipCondicionEstilo"
    cmbCondiciones.DataSource = NGSql.EjecutarSelect("SELECT * FROM CfgTipCondicionEstilo", Grid.tipoAcceso.Sistema)

End Sub

Private Sub btnColorFondo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFondo1.Click
        ' Cancelling the dialog leaves the box's colour unchanged.
        If cuadroColor.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtColorFondo1.BackColor = cuadroColor.Color
End Sub

Private Sub btnColorFondo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFondo2.Click
    If cuadroColor.ShowDialog() <> DialogResult.OK Then Exit Sub
    txtColorFondo2.BackColor = cuadroColor.Color
End Sub


End Class
