' Runs the pharmacological treatment form: the constructor builds NEGHC from the two table ids,
' fills the combo boxes, stores the id and then either loads the stored record (Update) or zeroes
' the dose boxes (Insert). The intake check boxes show or hide their dose boxes and reset them to
' "0". The calculate button feeds the five dose boxes to NEGHC.CalcularConsumoDiario and uses that
' daily total to get the expected end date. The approval check box and the approval start picker
' use the same total to get the approval end date. The toolbar saves first only for the accept
' button, then closes, and every handler reports its own exceptions in a message box titled with
' its name.
Imports NEGHistoriaClinica
Imports NEGFichas
Imports NEGGeneral

Partial Public Class frmTratamientoFarmacologico
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' NGSQL runs the SELECT that fills each combo box in CargarComboxFicha.
    ''' </summary>
    Dim NGSQL As New NEGFichas.General
    Dim objNegGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Set True once the end-date warning has been shown, so later ValueChanged events of picker
    ''' _21 skip it; the CloseUp handler sets it back to False.
    ''' </summary>
    Dim avisoFechaFinTratamiento As Boolean = False
    Dim ultimoBoton As New ComponentFactory.Krypton.Toolkit.KryptonButton

#End Region

#Region "Constructor"

    ''' <summary>
    ''' pidTabla is kept as text in both _0 and _1: _0 is the key handed to CargarDatosValoracion
    ''' and _1 is the first argument of the search commands. pidTablaHija is used only to build
    ''' NEGHC.
    ''' </summary>
    Public Sub New(ByVal pidTabla As Integer, ByVal pidTablaHija As Integer, ByVal pTipAccionARealizar As frmTratamientoFarmacologico.AccionARealizar)

        ' Any failure here is shown in a message box instead of being thrown, so the form is still
        ' created but may be only partly filled.
        Try

            'Inicializacion del formulario
            InitializeComponent()
            ' NEGHC must exist before any handler calls CalcularConsumoDiario,
            ' CalcularFechaFinPrevista or CalcularFechaFinVisado.
            NEGHC = New NEGHistoriaClinica.General(pidTabla, pidTablaHija)

            'Cargamos los combox
            CargarComboxFicha()

            'cargamos el contenido del formulario
            'Guardamos el ID de la ACTIVIDAD (id de la tabla maestro) en el textbox Control 0
            txthistratamientofarmacologico_0.Text = pidTabla.ToString
            ' The search handler concatenates this text into its EXEC commands.
            txthistratamientofarmacologico_1.Text = pidTabla.ToString
            'guardamos la acción a realizar en una variable pulica del formulario
            pAccionARealizar = pTipAccionARealizar

            'Si la accion a realizar es UPDATE cargamos los datos de la valoracion
            If pTipAccionARealizar = AccionARealizar.Update Then
                ' Only Update loads stored data; any other action leaves the controls as the
                ' designer and combo loading set them.
                CargarDatosValoracion(txthistratamientofarmacologico_0.Text)
            End If
            'Si es nueva valoracion    
            If pTipAccionARealizar = AccionARealizar.Insert Then
                ' A new record starts with all five intake dose boxes at "0", so the daily
                ' consumption calculation receives numeric text.
                txthistratamientofarmacologico_10.Text = "0"
                txthistratamientofarmacologico_12.Text = "0"
                txthistratamientofarmacologico_14.Text = "0"
                txthistratamientofarmacologico_16.Text = "0"
                txthistratamientofarmacologico_18.Text = "0"
                ' An unchecked end-date picker means no end date has been set by the user.
                txthistratamientofarmacologico_21.Checked = False

                ' Picker _34 and its label are hidden only for new records.
                txthistratamientofarmacologico_34.Visible = False
                LabelEx186.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

#Region "Eventos"

    ''' <summary>
    ''' Shared by both toolbar buttons. The sender's name is compared in upper case, so designer
    ''' casing does not matter. Only TBTNACEPTAR saves before Me.Close. If Metodo_Guardar_Click
    ''' throws, control jumps to the Catch, Close is skipped and the form stays open.
    ''' </summary>
    Private Sub BarraHerramientas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTNACEPTAR.Click, TBtnCerrar.Click
        Try
            Select Case UCase(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Name)
                Case UCase("TBTNACEPTAR")

                    Metodo_Guardar_Click()

            End Select
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BarraHerramientas_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Shared by three search buttons. It clears _27 and points combos _28, _29 and _30 at entity
    ''' hisdiagnosticomedico with positions 3, 4 and 5. It then builds an EXEC command for the
    ''' pressed button and shows FRMBuscar modally.
    ''' </summary>
    Private Sub Btnhisdiagnosticomedico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnhisdiagnosticomedico.Click, BtnBuscarEpisodioClinico_tratamientofarmacologico.Click, BtnBuscarMedicamento.Click

        Dim txtsqlcomando As String
        Dim txtwhere As String
        Dim txtsqllike As String


        Try

            'Limpiamos el campo devuelto y fijamos la entidad que se mostrará en las cajas de texto
            txthistratamientofarmacologico_27.Text = ""
            txthistratamientofarmacologico_30.CbBuscarEntidad = "hisdiagnosticomedico" 'Descripciones del eiagnostico medico

            txthistratamientofarmacologico_28.CbBuscarEntidad = "hisdiagnosticomedico" 'Descripciones del objetivo 
            txthistratamientofarmacologico_29.CbBuscarEntidad = "hisdiagnosticomedico" 'Descripciones de las observaciones clinicas 
            txthistratamientofarmacologico_28.CbBuscarPosicion = 3
            txthistratamientofarmacologico_29.CbBuscarPosicion = 4
            txthistratamientofarmacologico_30.CbBuscarPosicion = 5

            ' The upper-cased button name picks the stored procedure. For example, with _1 holding
            ' "42", BtnBuscarMedicamento gives EXEC PBuscar_medicamento 42,''.
            Select Case UCase(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Name)

                Case UCase("BTNHISDIAGNOSTICOMEDICO")

                    txtsqllike = ""
                    txtwhere = ""
                    txtsqlcomando = "EXEC PBuscar_hisdiagnosticomedico " + txthistratamientofarmacologico_1.Text.ToString + ",''"


                Case UCase("BTNBUSCAREPISODIOCLINICO_TRATAMIENTOFARMACOLOGICO")

                    txtsqllike = ""
                    txtwhere = ""
                    txtsqlcomando = "EXEC PBuscar_hisepisodioclinico " + txthistratamientofarmacologico_1.Text.ToString + ",''"

                Case UCase("BTNBUSCARMEDICAMENTO")

                    txtsqllike = ""
                    txtwhere = ""
                    txtsqlcomando = "EXEC PBuscar_medicamento " + txthistratamientofarmacologico_1.Text.ToString + ",''"


            End Select

            ' FRMBuscar receives empty strings and a Nothing table. ShowDialog(Me) blocks this
            ' form until the search window closes.
            Dim frmbuscar As New PREHerramientaBuscar.FRMBuscar("", "", "", "", "", CType(Nothing, DataTable))

            frmbuscar.ShowDialog(Me)

            If Not frmbuscar.DevolverColID = "" Then

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Btnhisdiagnosticomedico_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Empty dose boxes become "0" first, so CalcularConsumoDiario always gets five values. Its
    ''' total goes to _19. The expected end date in _32 is then computed from _8, that total, column
    ''' 2 of the item selected in combo _31, and _20. With no combo item selected, the indexing
    ''' fails and the error is shown in the message box.
    ''' </summary>
    Private Sub btnCalcularFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcularFecha.Click
        Try
            If txthistratamientofarmacologico_10.Text = "" Then txthistratamientofarmacologico_10.Text = "0"
            If txthistratamientofarmacologico_12.Text = "" Then txthistratamientofarmacologico_12.Text = "0"
            If txthistratamientofarmacologico_14.Text = "" Then txthistratamientofarmacologico_14.Text = "0"
            If txthistratamientofarmacologico_16.Text = "" Then txthistratamientofarmacologico_16.Text = "0"
            If txthistratamientofarmacologico_18.Text = "" Then txthistratamientofarmacologico_18.Text = "0"
            txthistratamientofarmacologico_19.Text = NEGHC.CalcularConsumoDiario(txthistratamientofarmacologico_10.Text, txthistratamientofarmacologico_12.Text, txthistratamientofarmacologico_14.Text, txthistratamientofarmacologico_16.Text, txthistratamientofarmacologico_18.Text).ToString

            txthistratamientofarmacologico_32.Text = NEGHC.CalcularFechaFinPrevista(txthistratamientofarmacologico_8.Text, txthistratamientofarmacologico_19.Text, cmbhistratamientofarmacologico_31.SelectedItem(2), txthistratamientofarmacologico_20.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnCalcularFecha_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves seven check boxes. demoale holds the sender's new checked state, and the
    ''' lower-cased control name chooses the branch.
    ''' </summary>
    Private Sub EventosCheckTratamientoFarmacologico(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkhistratamientofarmacologico_9.CheckedChanged, _
           chkhistratamientofarmacologico_11.CheckedChanged, chkhistratamientofarmacologico_13.CheckedChanged, _
           chkhistratamientofarmacologico_15.CheckedChanged, chkhistratamientofarmacologico_17.CheckedChanged, _
           chkhistratamientofarmacologico_23.CheckedChanged, chkhistratamientofarmacologico_22.CheckedChanged

        Dim demoale As Boolean = False
        Try
            demoale = CType(sender, CLPCheckBox.CheckBoxEx).Checked

            Select Case CType(sender, CLPCheckBox.CheckBoxEx).Name.ToLower
                ' The same pattern holds for _9, _11, _13, _15 and _17: the matching dose box and
                ' its label are visible only while checked, and the dose is reset to "0" either
                ' way. Unchecking also sets the daily total _19 to "0", so it stays zero until it
                ' is computed again.
                Case "chkhistratamientofarmacologico_9"
                    txthistratamientofarmacologico_10.Visible = demoale
                    Label1.Visible = demoale
                    If demoale Then
                        txthistratamientofarmacologico_10.Text = "0"
                    ElseIf demoale = False Then
                        txthistratamientofarmacologico_10.Text = "0"
                        txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_11"
                    txthistratamientofarmacologico_12.Visible = demoale
                    Label2.Visible = demoale
                    If demoale Then
                        txthistratamientofarmacologico_12.Text = "0"
                    ElseIf demoale = False Then
                        txthistratamientofarmacologico_12.Text = "0"
                        txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_13"
                    txthistratamientofarmacologico_14.Visible = demoale
                    LabelMerienda.Visible = demoale
                    If demoale Then
                        txthistratamientofarmacologico_14.Text = "0"
                    ElseIf demoale = False Then
                        txthistratamientofarmacologico_14.Text = "0"
                        txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_15"
                    txthistratamientofarmacologico_16.Visible = demoale
                    Label3.Visible = demoale
                    If demoale Then
                        txthistratamientofarmacologico_16.Text = "0"
                    ElseIf demoale = False Then
                        txthistratamientofarmacologico_16.Text = "0"
                        txthistratamientofarmacologico_19.Text = "0"
                    End If
                Case "chkhistratamientofarmacologico_17"
                    txthistratamientofarmacologico_18.Visible = demoale
                    LabelAlAcostarse.Visible = demoale
                    If demoale Then
                        txthistratamientofarmacologico_18.Text = "0"
                    ElseIf demoale = False Then
                        txthistratamientofarmacologico_18.Text = "0"
                        txthistratamientofarmacologico_19.Text = "0"
                    End If
                ' When approval is checked, the daily total and the approval end date _25 are
                ' recomputed from _8 (emptied to "0"), _19, column 2 of the selected row of combo
                ' _31, and start date _24. A SelectedIndex of -1 makes the Items lookup throw, and
                ' the Catch reports it.
                Case "chkhistratamientofarmacologico_23"
                    If demoale Then
                        If txthistratamientofarmacologico_8.Text = "" Then txthistratamientofarmacologico_8.Text = "0"

                        txthistratamientofarmacologico_19.Text = NEGHC.CalcularConsumoDiario(txthistratamientofarmacologico_10.Text, txthistratamientofarmacologico_12.Text, txthistratamientofarmacologico_14.Text, txthistratamientofarmacologico_16.Text, txthistratamientofarmacologico_18.Text).ToString

                        txthistratamientofarmacologico_25.Text = NEGHC.CalcularFechaFinVisado(txthistratamientofarmacologico_8.Text, txthistratamientofarmacologico_19.Text, cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), txthistratamientofarmacologico_24.Text)

                    End If
                    ' While approval is on, the pickers lose their own check box, so the user
                    ' cannot uncheck them. Both pickers are checked or unchecked together with
                    ' demoale.
                    txthistratamientofarmacologico_24.ShowCheckBox = Not demoale
                    txthistratamientofarmacologico_25.ShowCheckBox = Not demoale

                    txthistratamientofarmacologico_24.Checked = demoale
                    txthistratamientofarmacologico_25.Checked = demoale

                    txthistratamientofarmacologico_24.Visible = demoale
                    txthistratamientofarmacologico_25.Visible = demoale
                    LabelVisadoFin.Visible = demoale
                    LabelVisadoIni.Visible = demoale

                    If demoale Then
                        ' The start date is kept; now that it is shown, the approval end date is
                        ' computed again from it.
                        txthistratamientofarmacologico_25.Text = NEGHC.CalcularFechaFinVisado(txthistratamientofarmacologico_8.Text, txthistratamientofarmacologico_19.Text, cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), txthistratamientofarmacologico_24.Text)
                    End If
                ' Checking _22 hides end-date picker _21 and its label; unchecking shows them
                ' again. In both cases _21 is unchecked, so any end date the user set is dropped.
                Case "chkhistratamientofarmacologico_22"

                    txthistratamientofarmacologico_21.Visible = Not demoale
                    LabelFechaFin.Visible = Not demoale
                    txthistratamientofarmacologico_21.Checked = False

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EventosCheckTratamientoFarmacologico", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reopening the picker after closing its drop-down lets the next value change show the warning
    ''' again.
    ''' </summary>
    Private Sub txthistratamientofarmacologico_21_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_21.CloseUp
        Try
            avisoFechaFinTratamiento = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_21_CloseUp", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The warning appears only when the flag is False and the picker is both checked and enabled.
    ''' The flag then blocks repeats until the next CloseUp.
    ''' </summary>
    Private Sub txthistratamientofarmacologico_21_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_21.ValueChanged
        Try
            If avisoFechaFinTratamiento = False Then
                If txthistratamientofarmacologico_21.Checked = True And txthistratamientofarmacologico_21.Enabled Then
                    MessageBox.Show(" Si define una fecha de final de tratamiento, esta fecha prevalecerá sobre la  fecha prevista por el sistema" & vbCrLf & _
                    " para el cálculo de solicitud de medicamentos", "Previsión de medicamentos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    avisoFechaFinTratamiento = True
                    e = Nothing

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_21_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A new approval start date recomputes _19 and _25 only while approval check box _23 is on,
    ''' using the same inputs as the approval branch of the check box handler.
    ''' </summary>
    Private Sub txthistratamientofarmacologico_24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthistratamientofarmacologico_24.ValueChanged
        Try
            If chkhistratamientofarmacologico_23.Checked Then

                If txthistratamientofarmacologico_8.Text = "" Then txthistratamientofarmacologico_8.Text = "0"

                txthistratamientofarmacologico_19.Text = NEGHC.CalcularConsumoDiario(txthistratamientofarmacologico_10.Text, txthistratamientofarmacologico_12.Text, txthistratamientofarmacologico_14.Text, txthistratamientofarmacologico_16.Text, txthistratamientofarmacologico_18.Text).ToString

                txthistratamientofarmacologico_25.Text = NEGHC.CalcularFechaFinVisado(txthistratamientofarmacologico_8.Text, txthistratamientofarmacologico_19.Text, cmbhistratamientofarmacologico_31.Items(cmbhistratamientofarmacologico_31.SelectedIndex).row(2), txthistratamientofarmacologico_24.Text)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "txthistratamientofarmacologico_24_ValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Visits only the controls placed directly in SplitContainer1.Panel2; nested containers are
    ''' not searched. Each ComboBoxEx with a non-empty CbBuscarEntidad is bound to all rows of the
    ''' table named by that entity. For example, entity medicamento gives ValueMember idmedicamento
    ''' and DisplayMember Desmedicamento.
    ''' </summary>
    Private Sub CargarComboxFicha()
        Dim objeto As Object = New Object

        Try

            For Each objeto In SplitContainer1.Panel2.Controls

                If TypeOf objeto Is CLPComboBox.ComboBoxEx Then
                    If CType(objeto, CLPComboBox.ComboBoxEx).CbBuscarEntidad <> "" Then

                        CType(objeto, CLPComboBox.ComboBoxEx).ValueMember = "id" + CType(objeto, CLPComboBox.ComboBoxEx).CbBuscarEntidad
                        CType(objeto, CLPComboBox.ComboBoxEx).DisplayMember = "Des" + CType(objeto, CLPComboBox.ComboBoxEx).CbBuscarEntidad
                        CType(objeto, CLPComboBox.ComboBoxEx).DataSource = NGSQL.EjecutarSelect(" SELECT *  FROM " + CType(objeto, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString)

                    End If
                End If

            Next
        Catch ex As Exception
            ' A failure ends the loop, so combos after the failing one stay unbound while those
            ' already filled keep their data.
            MessageBox.Show(ex.Message, "CargarComboxFicha", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region


End Class
