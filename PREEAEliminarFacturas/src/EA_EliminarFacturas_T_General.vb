' Lets the user filter invoice lines by billable entity, patient and date range, lists them in the
' inherited grid, and permanently deletes the lines of the selected rows. The filter lives in four
' fields: the search dialogs set the ids, btnBuscar_Click resets the unchecked filters after
' validation, and CargarGrid builds the procedure call from those fields. A value of -1 or an
' empty string means that filter is off. Deleting hands the base form's selected rows to
' NEGEliminarFacturas and then reloads the grid with the same filters.
Imports PREHerramientaBuscarAG
Public Class EA_EliminarFacturas_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid
    Private objNegFichas As New NEGFichas.General
    ''' <summary>
    ''' -1 means no patient chosen. validarDatos reports it as missing when the patient filter is
    ''' checked, and CargarGrid passes it to the procedure unchanged.
    ''' </summary>
    Private idPaciente As Integer = -1
    Private idEntidad As Integer = -1
    ''' <summary>
    ''' Dates are held as the pickers' text, empty when the date filter is off, and are placed
    ''' inside quotes in the procedure call.
    ''' </summary>
    Private fecInicio As String = ""
    Private fecFin As String = ""

    Private Sub EA_EliminarFacturas_T_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sets the base form's mode and adds the single action offered in its action list.
            MyBase.tipoPantalla = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.enumTipoPantalla.GenerarProceso
            MyBase.ControlAlmacen = False
            MyBase.CmBtnEjecutarProceso.Items.Add("Eliminar líneas de facturas")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EA_EliminarFacturas_T_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        MyBase.EjecutarProceso(Caso)
        ' The base call runs first. Lines are deleted only on Yes, and the warning says the
        ' appointments become available for billing again.
        If MessageBox.Show("Se van a eliminar permanentemente las líneas de las facturas seleccionadas y " & _
                           vbCrLf & "las citas estarán disponibles para volverlas a facturar", _
                           "Eliminar lineas de factura", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' Works on the rows the base form reports as selected. The grid is then reloaded with
            ' the last applied filters so the deleted lines drop out.
            Dim negEliminar As New NEGEliminarFacturas(MyBase.dtFilasSeleccionadas)
            negEliminar.eliminarFacturas()

            'Refrescar el grid
            CargarGrid()
        End If
    End Sub

    Private Sub BtnBuscarPaciente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarPaciente.Click
        Try
            ' In the returned row, column 0 is the id and column 1 is the display text. Closing
            ' the dialog without a choice leaves FilaADevolver as Nothing, and the previous
            ' selection stays.
            Dim frmBusqueda As New frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SoloTextoyValor, "PBuscar_Paciente 0,0", "Buscar paciente", "Paciente")
            frmBusqueda.ShowDialog(Me)

            If Not IsNothing(frmBusqueda.FilaADevolver) Then
                ' A returned row with empty text is ignored and keeps the earlier id.
                If frmBusqueda.FilaADevolver(1).ToString <> "" Then
                    idPaciente = CInt(frmBusqueda.FilaADevolver(0).ToString())
                    txtPaciente.Text = frmBusqueda.FilaADevolver(1).ToString()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub btnBuscarEntidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarEntidad.Click
        Try
            ' Same pattern as the patient search, but over billable entities.
            Dim frmBusqueda As New frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.SoloTextoyValor, "PBuscar_EntFacturable 0,0", _
                                           "Buscar entidad", "EntFacturable")
            frmBusqueda.ShowDialog(Me)

            If Not IsNothing(frmBusqueda.FilaADevolver) Then
                If frmBusqueda.FilaADevolver(1).ToString <> "" Then
                    idEntidad = CInt(frmBusqueda.FilaADevolver(0).ToString())
                    txtEntidad.Text = frmBusqueda.FilaADevolver(1).ToString()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscarEntidad_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            If validarDatos() Then
                ' Unchecked filters are reset here so the procedure gets -1 or an empty string for
                ' them. For example, if patient 12 was picked and its box is then unchecked, -1 is
                ' sent.
                If Not chkEntidad.Checked Then idEntidad = -1
                If Not chkPaciente.Checked Then idPaciente = -1
                If Not chkFecha.Checked Then
                    fecFin = ""
                    fecInicio = ""
                Else
                    fecInicio = dtFecIni.Text
                    fecFin = dtFecFin.Text
                End If

                CargarGrid()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnFiltrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarGrid()
        Try
            ' For entity 5, no patient and the date filter off, this gives "EXEC PEA_" plus the
            ' form's Name, then "  5,-1,'',''". Because the procedure name comes from the form's
            ' Name, renaming the form changes which procedure is called.
            Me.NombreProc = "EXEC PEA_" & Me.Name & "  " & idEntidad & "," & idPaciente & ",'" & fecInicio & "','" & fecFin & "'"

            RefrescarGrid()
            ' The hidden column names must match the columns the procedure returns.
            OcultarColumnasGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarAdavancedGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub OcultarColumnasGrid()
        Try
            GV.Columns("idFaVenta").Visible = False
            GV.Columns("idFaVentaLin").Visible = False
            GV.Columns("idAgecita").Visible = False
            GV.Columns("idAgeConcepto").Visible = False
            GV.Columns("idTipAplicacionIVA").Visible = False
            GV.Columns("ValorReal").Visible = False
            GV.Columns("DescPor").Visible = False
            GV.Columns("RecargEquivPor").Visible = False
            GV.Columns("RecargFinanPor").Visible = False
            GV.Columns("DescProPagoPor").Visible = False
            GV.Columns("IRPFPorcen").Visible = False

            GV.BestFitColumns()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "OcultarColumnasGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chkFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFecha.CheckedChanged, chkPaciente.CheckedChanged, chkEntidad.CheckedChanged
        ' One handler serves three checkboxes and dispatches on the upper-cased control name, so
        ' renaming a checkbox stops its case from matching.
        Select Case CType(sender, CheckBox).Name.ToUpper
            Case "CHKENTIDAD"
                btnBuscarEntidad.Visible = CType(sender, CheckBox).Checked
                txtEntidad.Visible = CType(sender, CheckBox).Checked
                ' In a single-line If, both statements after the colon belong to Then, so the id
                ' and the text are cleared together. Unchecking the date box only hides the
                ' pickers, and the dates are reset at the next search.
                If Not CType(sender, CheckBox).Checked Then idEntidad = -1 : txtEntidad.Text = ""
            Case "CHKPACIENTE"
                txtPaciente.Visible = CType(sender, CheckBox).Checked
                BtnBuscarPaciente.Visible = CType(sender, CheckBox).Checked
                If Not CType(sender, CheckBox).Checked Then idPaciente = -1 : txtPaciente.Text = ""
            Case "CHKFECHA"
                dtFecIni.Visible = CType(sender, CheckBox).Checked
                dtFecFin.Visible = CType(sender, CheckBox).Checked
                lblFin.Visible = CType(sender, CheckBox).Checked
                lblInicio.Visible = CType(sender, CheckBox).Checked

        End Select
    End Sub

    ''' <summary>
    ''' Collects every checked entity or patient filter that has no selection into one message and
    ''' returns False if there is any. Dates are not checked. If an exception is caught, the
    ''' function falls through and returns the default, False.
    ''' </summary>
    Private Function validarDatos() As Boolean
        Dim mensaje As String = "Para poder realizar la búsqueda debe seleccionar: " & vbCrLf & vbCrLf
        Dim datosValidos As Boolean = True
        Try

            If chkEntidad.Checked Then
                If idEntidad = -1 Then
                    mensaje &= "    - Entidad facturable." & vbCrLf
                    datosValidos = False
                End If
            End If

            If chkPaciente.Checked Then
                If idPaciente = -1 Then
                    mensaje &= "    - Paciente." & vbCrLf
                    datosValidos = False
                End If
            End If

            If datosValidos = False Then MessageBox.Show(mensaje, "Validar busqueda", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return datosValidos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
End Class
