' Form for bulk price maintenance on a grid of concepts belonging to a chosen source entity: the
' user copies selected concepts to another entity, or adds an absolute amount or a percentage to
' their prices. Picking the source entity rebuilds the grid's stored-procedure call and reloads
' it. The three radio buttons switch modes through ActivarDesactivarRadios, which rebuilds the
' action menu so it lists only the current mode's action. EjecutarProceso receives the chosen
' item's Name, validates, calls NEGHerramientaPrecios.General and reloads the grid.
Imports PREEjecutarAccionAdvGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PREHerramientaBuscarAG
Imports NEGHerramientaPrecios

Public Class EA_HerramientaPrecios_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid
    ''' <summary>
    ''' Source and destination ids use -1 as "not chosen yet"; EjecutarProceso tests them with &lt;
    ''' 0.
    ''' </summary>
    Dim idEntidad As Integer = -1
    Dim idDestino As Integer = -1
    Dim iPorciento As Integer = 100


    Dim NEGHerramientaPreciosGeneral As New NEGHerramientaPrecios.General

    ''' <summary>
    ''' Each item's Name is the Caso string matched in EjecutarProceso, so renaming one without the
    ''' other disables that action.
    ''' </summary>
    Dim tsiCopiar As New ToolStripMenuItem()
    Dim tsiPrecio As New ToolStripMenuItem()

    Private Sub cargarGrid()
        Try
            ControlAlmacen = False
            RefrescarGrid()
            ' Runs after every RefrescarGrid call because cargarGrid is used for every reload, so
            ' the second column is hidden again each time.
            GV.Columns(1).Visible = False
            GV.BestFitColumns()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EA_HerramientaPrecios_T_General_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tsiCopiar.Name = "copiarconceptos"
        tsiCopiar.Text = "Copiar conceptos"

        tsiPrecio.Name = "actualizarprecios"
        tsiPrecio.Text = "Actualizar precios"

        ' The form starts in copy mode: only the copy action is in the menu, and the destination
        ' picker is shown.
        ActivarDesactivarRadios("")

    End Sub



    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        MyBase.EjecutarProceso(Caso)
        Try
        ' Caso is compared with the menu item Names set in Load: "copiarconceptos" or
        ' "actualizarprecios".
        Select Case Caso
            Case tsiCopiar.Name

                If idEntidad < 0 Then
                    MessageBox.Show("Primero debe elegir una entidad de partida.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If
                If idDestino < 0 Then
                    MessageBox.Show("Debe elegir una entidad de destino antes de copiar.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If
                ' Copying an entity onto itself is rejected; the destination search dialog does
                ' not prevent choosing the same entity.
                If idEntidad = idDestino Then
                    MessageBox.Show("La entidad de destino debe ser diferente a la de origen.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If
                If Me.dtFilasSeleccionadas.Rows.Count = 0 Then
                    MessageBox.Show("Debe seleccionar al menos un concepto antes de poder copiarlo.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If

                ' Only the selected rows and the destination id are passed; the source is not sent
                ' separately. The grid is reloaded whether or not the copy succeeded.
                If NEGHerramientaPreciosGeneral.CopiarConceptos(dtFilasSeleccionadas, idDestino) Then
                    MessageBox.Show("La copia de conceptos ha sido un éxito.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("La copia de conceptos ha fracasado.", tsiCopiar.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                cargarGrid()

            Case tsiPrecio.Name
                If idEntidad < 0 Then
                    MessageBox.Show("Primero debe elegir una entidad.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If
                If Me.dtFilasSeleccionadas.Rows.Count = 0 Then
                    MessageBox.Show("Debe seleccionar al menos un concepto antes de poder actualizarlo.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If
                ' Only an empty box is rejected; text that is not a number makes CSng throw, and
                ' the Catch below reports it.
                If txtPrecio.Text = "" Then
                    MessageBox.Show("Primero debe escribir un valor.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Exit Sub
                End If

                ' Any state other than the absolute radio takes the percentage path; this item is
                ' only in the menu after a price radio has been chosen.
                If radioAbsoluto.Checked = True Then
                    ' Dots become commas before CSng, which parses with the current culture, so
                    ' under a comma-decimal culture "2.5" is read as "2,5", that is 2.5.
                    If NEGHerramientaPreciosGeneral.SumarPreciosAbsolutos(dtFilasSeleccionadas, idEntidad, CSng(Replace(txtPrecio.Text, ".", ","))) Then
                        MessageBox.Show("La suma de precios absolutos ha sido un éxito.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("La suma de precios absolutos ha fracasado.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    If NEGHerramientaPreciosGeneral.SumarPreciosPorciento(dtFilasSeleccionadas, idEntidad, CSng(Replace(txtPrecio.Text, ".", ","))) Then
                        MessageBox.Show("La suma de porcentajes de precios ha sido un éxito.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("La suma de porcentajes de precios ha fracasado.", tsiPrecio.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If

                cargarGrid()
                ' The amount is reset after each attempt, success or failure, so a second click
                ' does not repeat the same adjustment by accident.
                txtPrecio.Text = "0"

        End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProceso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub



    Private Sub BtnBuscarEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEntidad.Click
        Try
            ' In the returned row, column 0 holds the entity id and column 1 its display name.
            Dim buscarFrm As New frmBuscar(1, "PBuscar_EntFacturable 0,''", "Entidades", "EntFacturable")
            buscarFrm.ShowDialog(Me)

            ' Fields are read only when the returned row is neither DBNull nor Nothing; otherwise
            ' the current selection is kept.
            If buscarFrm.FilaADevolver IsNot System.DBNull.Value Then
                If Not buscarFrm.FilaADevolver Is Nothing Then
                    entidad_1.Text = buscarFrm.FilaADevolver(1).ToString
                    ' The id arrives as text and is converted implicitly to Integer; a non-numeric
                    ' value throws and is reported by the Catch.
                    idEntidad = buscarFrm.FilaADevolver(0).ToString


                    ' The source id is concatenated into the procedure call, so the grid shows
                    ' only that entity's concepts once cargarGrid runs.
                    Me.NombreProc = "EXEC PEA_EA_HerramientaPrecios_T_General " & idEntidad
                    tipoPantalla = enumTipoPantalla.VerNormal
                    cargarGrid()

                    ' The destination is cleared whenever the source changes, so a copy never uses
                    ' a destination chosen for an earlier source.
                    entidad_2.Text = ""
                    idDestino = -1

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscarEntidad_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub



    Private Sub BtnBuscarEntidad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEntidad2.Click
        Try
            Dim buscarFrm As New frmBuscar(1, "PBuscar_EntFacturable 0,''", "Entidades", "EntFacturable")
            buscarFrm.ShowDialog(Me)

            If buscarFrm.FilaADevolver IsNot System.DBNull.Value Then
                If Not buscarFrm.FilaADevolver Is Nothing Then
                    entidad_2.Text = buscarFrm.FilaADevolver(1).ToString
                    idDestino = buscarFrm.FilaADevolver(0).ToString

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEntidad2_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' s is "" for copy mode, or the unit symbol shown next to the amount ("€" or "%"). The method
    ''' only adds one item, so callers must clear the menu first or the entries pile up.
    ''' </summary>
    Sub ActivarDesactivarRadios(ByVal s As String)

        If s = "" Then
            CmBtnEjecutarProceso.Items.Add(tsiCopiar)
        Else
            CmBtnEjecutarProceso.Items.Add(tsiPrecio)
        End If

        ' Each right-hand side is the Boolean comparison s = "": destination controls show in copy
        ' mode, and price controls show otherwise.
        BtnBuscarEntidad2.Visible = s = ""
        entidad_2.Visible = s = ""
        lblCopiar.Visible = s = ""


        txtPrecio.Visible = Not s = ""
        lblPrecio.Visible = Not s = ""
        lblTipoPrecio.Visible = Not s = ""

        lblTipoPrecio.Text = s


    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking. Each radio handler clears the menu
    ''' before rebuilding it, so the menu holds a single action.
    ''' </summary>
    Private Sub radioCopiar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioCopiar.CheckedChanged
        entidad_2.Text = ""
        idDestino = -1
        CmBtnEjecutarProceso.Items.Clear()
        ActivarDesactivarRadios("")
    End Sub

    Private Sub radioAbsoluto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioAbsoluto.CheckedChanged
        ' Switching price mode resets the amount to "0", so a value typed for euros is not reused
        ' as a percentage.
        txtPrecio.Text = "0"
        CmBtnEjecutarProceso.Items.Clear()
        ActivarDesactivarRadios("€")
    End Sub

    Private Sub radioRelativo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioRelativo.CheckedChanged
        txtPrecio.Text = "0"
        CmBtnEjecutarProceso.Items.Clear()
        ActivarDesactivarRadios("%")
    End Sub
End Class
