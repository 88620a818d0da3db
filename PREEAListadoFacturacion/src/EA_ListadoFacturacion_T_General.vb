''' <summary>
''' A search form that builds a stored-procedure call for the billing listing and passes it to the
''' inherited grid. On load it looks up its own configuration id in CfgCampo by internal name. Two
''' lookup dialogs fill the entity and professional ids and their text boxes. One radio group
''' chooses which of those filters is shown and resets the hidden one to -1, and another sets the
''' appointment-state text. The search button combines these fields with the two date pickers into
''' NombreProc and then calls RefrescarGrid.
''' </summary>
Public Class EA_ListadoFacturacion_T_General
    Inherits PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid

#Region "Propiedades"
    Private NegocioFichas As New NEGFichas.General
    ''' <summary>
    ''' Stays -1 until a lookup returns a row, and is set back to -1 whenever a radio choice hides
    ''' the entity filter.
    ''' </summary>
    Private idEntidad As Integer = -1
    Private idProfesional As Integer = -1
    ''' <summary>
    ''' Sent as the last procedure argument. It takes only TODAS, RECEPCIONADAS or NORECEPCIONADAS,
    ''' set by the state radio buttons.
    ''' </summary>
    Private estadoCitas As String = "TODAS"
#End Region

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    Private Sub EA_ListadoFacturacion_T_General_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Rows(0)(0) throws when no CfgCampo row has this name. The catch then shows the
            ' message, and idCfgCampo is not assigned here.
            Me.idCfgCampo = NegocioFichas.EjecutarSelect(" SELECT idCfgCampo " &
                                                     " FROM  CfgCampo " &
                                                     " WHERE NombreInterno='PREEAListadoFacturacion.EA_ListadoFacturacion_T_General'",
                                                     NEGGeneral.General.tipoAcceso.ProcesosNegocio).Rows(0)(0)

            ControlAlmacen = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EA_ListadoFacturacion_T_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Buscar Entidad Padre"

    Private Sub BtnBuscarPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEntidad.Click
        Try
            ' The button's Tag gives both the search procedure name (PBuscar_ plus Tag, called
            ' with arguments 0,0) and the dialog title. An empty Tag makes ToString throw, which
            ' ends in the message box below.
            Dim FrmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.BuscarActivos, "PBuscar_" & Me.BtnBuscarEntidad.Tag.ToString & " 0,0", "Buscar " & Me.BtnBuscarEntidad.Tag.ToString, Me.BtnBuscarEntidad.Tag.ToString)
            FrmBuscar.ShowDialog(Me)

            ' FilaADevolver is Nothing when the dialog closes without a choice, so the earlier
            ' selection stays. Column 0 holds the id and column 1 the display text.
            If Not IsNothing(FrmBuscar.FilaADevolver) Then
                idEntidad = FrmBuscar.FilaADevolver.Item(0)
                Me.txtEntidad.Text = FrmBuscar.FilaADevolver.Item(1).ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region


    Private Sub BtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click
        Try
            ' Both ids go as -1 when nothing is picked, and the dates go as yyyyMMdd text, so the
            ' procedure gets them in the same form whatever the client culture is.
            NombreProc = "EXEC PEA_EA_ListadoFacturacion_T_General '  ', " & idEntidad & ", " & idProfesional & ", '" & dtFechaDesde.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "','" & dtFechaHasta.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "','" & estadoCitas & "' "
            ' With idEntidad 12 and no professional, the call text reads "..., 12, -1,
            ' 'date','date','TODAS'", assuming no state radio has changed estadoCitas.
            RefrescarGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnFiltrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only the text boxes are emptied. idEntidad and idProfesional keep their values.
    ''' </summary>
    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            txtProfesional.Text = ""
            txtEntidad.Text = ""

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnLimpiar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' All four radio buttons share this handler, and it runs for the button being unchecked as
    ''' well. Each block tests Checked, so only the checked option acts. Hiding a group clears its
    ''' id and text, so a hidden filter goes out as -1.
    ''' </summary>
    Private Sub rbEntidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEntidad.CheckedChanged, rbProfesional.CheckedChanged, rbEntidadProfesional.CheckedChanged, rbNinguno.CheckedChanged
        If rbEntidad.Checked = True Then
            Me.idProfesional = -1
            Me.gbProfesional.Visible = False 'profesional
            Me.idProfesional = -1
            Me.txtProfesional.Text = ""
            Me.gbEntidad.Visible = True
        End If
        If Me.rbProfesional.Checked = True Then
            Me.idEntidad = -1
            Me.gbEntidad.Visible = False
            Me.idEntidad = -1
            Me.txtEntidad.Text = ""
            Me.gbProfesional.Visible = True
        End If
        ' Both groups are shown, and any ids already chosen are kept.
        If Me.rbEntidadProfesional.Checked = True Then
            Me.gbEntidad.Visible = True
            Me.gbProfesional.Visible = True
        End If
        If Me.rbNinguno.Checked = True Then
            Me.idEntidad = -1
            Me.idProfesional = -1
            Me.gbEntidad.Visible = False
            Me.gbProfesional.Visible = False
            Me.idEntidad = -1
            Me.txtEntidad.Text = ""
            Me.idProfesional = -1
            Me.txtProfesional.Text = ""
        End If
    End Sub


    Private Sub btnBuscarProfesional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProfesional.Click

        Try

            Dim FrmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.BuscarActivos, "PBuscar_" & Me.btnBuscarProfesional.Tag.ToString & " 0,0", "Buscar " & Me.btnBuscarProfesional.Tag.ToString, Me.BtnBuscarEntidad.Tag.ToString)
            FrmBuscar.ShowDialog(Me)

            ' Same contract as the entity lookup: nothing changes unless a row comes back.
            If Not IsNothing(FrmBuscar.FilaADevolver) Then
                Me.idProfesional = FrmBuscar.FilaADevolver.Item(0)
                Me.txtProfesional.Text = FrmBuscar.FilaADevolver.Item(1).ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarPaciente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' The ElseIf chain reads whichever button is checked now. If none is checked, estadoCitas
    ''' keeps its last value.
    ''' </summary>
    Private Sub rbRecepcionadas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbNoRecepcionadas.CheckedChanged, rbTodas.CheckedChanged, rbRecepcionadas.CheckedChanged
        Try
            If rbRecepcionadas.Checked = True Then
                estadoCitas = "RECEPCIONADAS"
            ElseIf rbNoRecepcionadas.Checked = True Then
                estadoCitas = "NORECEPCIONADAS"
            ElseIf rbTodas.Checked = True Then
                estadoCitas = "TODAS"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "rbRecepcionadas_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
