' Sets up a communication form in the agenda: on load it fills the involved-people grid, opens the
' message page, shows the user name and, when the current agenda entry points to a record in
' another table, shows that record in a second grid. Related data is found through the AgeDiario
' row for IdAgendaActual. Errors in either step are shown in an information message box, not
' rethrown.
Imports NEGFichas
Partial Friend Class Agenda_F_Comunicacion
    Inherits System.Windows.Forms.Form

    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton


    Private Sub Agenda_F_Comunicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            ' The grid is filled before negGeneral applies the orange style to it below.
            CargarGridInvolucrados("RLAgePer")
            KrNavAgenda.SelectedPage = KrPageMensaje
            CargarNombreUsuarioAgenda()
            CargarInformacionRelacionada()

            negGeneral.CargarEstilosGridNaranja(TDBGInvolucradas)

            txtAsunto.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Agenda_F_Comunicacion_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub CargarInformacionRelacionada()
        Dim oTDT2 As New DataTable
        Dim oTDT3 As New DataTable
        Dim idRelacion As Int32
        Dim objGen As New NEGGeneral.General
        Dim NomTabla As String
        Dim Nomform As String
        Dim iddetalle As Integer
        Try
            ' If no AgeDiario row matches, none of the branches run and the panel layout is left
            ' as it is.
            oTDT2 = negFichas.EjecutarSelect(" Select idTablaRel, nomtablaRel,nomFormulario FROM AgeDiario  WHERE idAgediario=" & IdAgendaActual & " ", Global.NEGGeneral.General.tipoAcceso.Web)
            If oTDT2.Rows.Count > 0 Then
                ' A null idTablaRel means the entry has no linked record, so the lower panel is
                ' collapsed in the Else branch.
                If oTDT2.Rows(0).Item(0) IsNot DBNull.Value Then
                    idRelacion = CInt(oTDT2.Rows(0).Item(0))
                    NomTabla = oTDT2.Rows(0).Item(1).ToString
                    Nomform = oTDT2.Rows(0).Item(2).ToString
                    objGen.CargarEstilosGridNaranja(TDBGPrueba)
                    ' The key column name is built from the table name, so a table X must have a
                    ' column idX.
                    oTDT3 = negFichas.EjecutarSelect(" SELECT TOP 1 *  FROM " & NomTabla & "  WHERE id" & NomTabla & "=" & idRelacion & "", Global.NEGGeneral.General.tipoAcceso.Web)
                    If oTDT3.Rows.Count > 0 Then
                        ' The second column of the linked row is taken as the detail id passed to
                        ' CargarGrid.
                        iddetalle = CInt(oTDT3.Rows(0).Item(1))
                        objGen.CargarGrid(TDBGPrueba, Nomform, Global.NEGGeneral.General.tipoConsulta.Ficha, Global.NEGGeneral.General.tipoAcceso.Web, iddetalle, NomTabla, idUsuAge, True)
                        TDBGPrueba.Columns("id" & NomTabla).FilterText = idRelacion.ToString
                        ' The split caption is the NombreExterno that CfgCampo gives for the
                        ' table's internal name.
                        TDBGPrueba.Splits(0).Caption = negFichas.EjecutarSelect("SELECT     NombreExterno FROM         CfgCampo WHERE     (NombreInterno = '" & NomTabla.Replace("'", "''") & "')", Global.NEGGeneral.General.tipoAcceso.Local).Rows(0).Item(0).ToString
                    End If
                    SplitContainer5.Panel2Collapsed = False
                Else
                    SplitContainer5.Panel2Collapsed = True
                    ' With the lower panel collapsed, the text box fills the top panel less 20, so
                    ' a 300-pixel panel gives a 280-pixel box.
                    text_1.Height = SplitContainer5.Panel1.Height - 20
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformacionRelacionada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
