' Edits a counter-configuration record and keeps at most one counter per table flagged as
' predefined. Checking the predefined box runs ComprobarPredefinido, which clears the flag on the
' table's other rows only if the user agrees, and remembers which row held it. That remembered id
' is shared state between the check, Cancel and Accept. Cancel puts the flag back on that row, and
' Accept forgets it. The form also opens a search window from its search button and a new-entry
' editor from the combo context menu.
Imports PREFormFicha
Imports NEGGeneral
Imports NEGFichas
Imports PREHerramientaBuscar.FRMBuscar
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit


Public Class CfgContador_F_General
    Inherits PREFormFicha.FormFicha

    Private negocioGeneral As NEGGeneral.General = New NEGGeneral.General()
    Private negFicha As New NEGFichas.General()
    ''' <summary>
    ''' Set to the search button that was last clicked.
    ''' </summary>
    Private ultimoBoton As KryptonButton = New KryptonButton
    ''' <summary>
    ''' Id of the row that was predefined before the user moved the flag here; -1 means there is
    ''' nothing to restore.
    ''' </summary>
    Dim idCfgContCampoPredefinidoAnt As Integer = -1

    Public Sub New()

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region "ComprobarPredefinido"

    Private Sub ComprobarPredefinido()
        Try
            Dim strSql As String
            Dim dt As New System.Data.DataTable
            ' Val reads only the leading number, so "12abc" gives 12 and non-numeric text gives 0.
            Dim idCfgCampo As Long = CLng(Val(txtcfgcontcampo_2.Text))

            strSql = " SELECT idCfgContCampo  FROM  CfgContCampo  WHERE (idCfgCampo = " & idCfgCampo & ") AND  (Predefinido = 1)"
            dt = negFicha.EjecutarSelect(strSql, NEGGeneral.General.tipoAcceso.Normal)
            If dt.Rows.Count > 0 Then
                ' Unchecking raises CheckedChanged, but the handler only acts when the box is
                ' checked, so this does not recurse.
                txtcfgcontcampo_4.Checked = False
                If MessageBox.Show("La tabla " & txtcfgcontcampo_3.Text & ", ya tiene un contador predefinido asignado." & ChrW(13) & ChrW(10) & _
                       "¿ Desea asignar este contador para la tabla " & txtcfgcontcampo_3.Text & " como predefinido ?", "Contador Predefinido", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ' Clears the flag on every counter of this table, including the one being
                    ' edited.
                    negFicha.EjecutarSQL(" UPDATE CfgContCampo  SET Predefinido=0  WHERE (idCfgCampo = " & idCfgCampo & ")", NEGGeneral.General.tipoAcceso.Normal)
                    ' Rechecking raises CheckedChanged again and reruns this check; by then the
                    ' table has no predefined rows, so no second prompt appears.
                    txtcfgcontcampo_4.Checked = True
                    ' Only the first matching row is remembered for Cancel to restore.
                    idCfgContCampoPredefinidoAnt = dt.Rows(0).Item(0)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ComprobarPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    Private Sub TBtnAceptar_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click, TBtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub CMCombo_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked

        Dim ComboSender As New CLPComboBox.ComboBoxEx

        Dim consulta As String
        Dim entidad As String
        Dim idDat As String
        Dim desDat As String

        entidad = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad
        ' Id and description column names follow the entity name, e.g. entity "Pais" gives idPais
        ' and desPais.
        idDat = "id" & entidad
        desDat = "des" & entidad
        ComboSender = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
        consulta = "SELECT *  FROM " & entidad & ""

        Select Case e.ClickedItem.Name
            Case "NuevoMenuItem"
                Dim f As New PREFormTablaTipo.FormTablaTipo(entidad, Me.Width, Me.Height, Me.Top)

                f.ShowInTaskbar = False
                f.Dock = DockStyle.Fill
                f.Owner = Me
                f.ShowDialog()

                ' Reloads the combo after the modal editor closes, so entries added there appear
                ' in the list.
                negFicha.CargarCombo(entidad, idDat, desDat, 0, ComboSender, NEGGeneral.General.tipoConsulta.All, NEGGeneral.General.tipoAcceso.Normal)
        End Select

    End Sub
    Private Sub Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarCfgCampo_CfgContCampo.Click
        ultimoBoton = sender
        LanzarVentanaBusqueda(CType(sender, KryptonButton).Tag.ToString, CType(sender, KryptonButton))
    End Sub
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As KryptonButton)
        Dim cadenaBBDDSeguridad As String = negFicha.DevolverBBDDSeguridad
        Me.casoBusqueda = nombretabla
        Dim formBuscar As PREHerramientaBuscar.FRMBuscar

        ' The kind of container holding the button decides which search-window constructor is
        ' used.
        If TypeOf boton.Parent Is SplitterPanel Then
            formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, SplitContainer2, Me.tablaRel, Me.dtSeguridadUsuarioFicha, CInt(Me.idUsuario), True, 0, Nothing)
        ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
            ' Single quotes are doubled so the security database name stays inside the quoted
            ' literal.
            formBuscar = New PREHerramientaBuscar.FRMBuscar("EXEC PBuscar_cfgcampo '" & Replace(cadenaBBDDSeguridad, "'", "''") & "'", CStr(boton.Tag), JTab, Me.tablaRel, Nothing)
        Else
            formBuscar = Nothing
        End If

        negocioGeneral.AbrirVentana(formBuscar, Me, NEGGeneral.General.tipoFormulario.Ficha_Buscador)
    End Sub
    Private Sub txtcfgcontcampo_4_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcfgcontcampo_4.CheckedChanged
        If txtcfgcontcampo_4.Checked And txtcfgcontcampo_4.Enabled Then ComprobarPredefinido()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Si cancelamos al añadir o editar un registro del grid debemos volver a su estado inicial.


        Select Case Me.tablaRel.ToUpper

            Case "CFGCONTCAMPO"
                ' Nothing was displaced in this session, so there is no flag to restore.
                If idCfgContCampoPredefinidoAnt = -1 Then Exit Sub
                negFicha.EjecutarSQL(" UPDATE CfgContCampo  SET Predefinido=1  WHERE (idCfgContCampo = " & idCfgContCampoPredefinidoAnt & ")", NEGGeneral.General.tipoAcceso.Normal)
                RefrescarGrid()
        End Select

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Select Case Me.tablaRel.ToUpper

            Case "CFGCONTCAMPO"
                ' Accepting keeps the new predefined counter, so the earlier one must no longer be
                ' restored.
                idCfgContCampoPredefinidoAnt = -1

        End Select


    End Sub

End Class
