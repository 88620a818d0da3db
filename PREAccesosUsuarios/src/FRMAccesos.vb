''' <summary>
''' Administers access rights and group membership over two navigator pages: one edits which group
''' or user may create, modify, delete, view, print and export each entry of the CfgCampo tree, the
''' other creates, edits and deletes groups and moves users in and out of them. On the rights page
''' the tree is filled lazily, and selecting a node loads a grid of its children's rights. A
''' double-click on a cell flips it, writes it, and cascades the same value to every descendant. Two
''' fields, TablaGrupoUsuario and TablaPrin, hold the group or user table pair. Every query on that
''' page builds its table and column names from them, so the radio buttons must set them before any
''' reload.
''' </summary>
Public Class FRMAccesos

    Private NegFichas As New Global.NEGFichas.General
    Private NegGeneral As New Global.NEGGeneral.General

    ''' <summary>
    ''' Group picked in the rights-page combo. IDActualAccesos returns it in group mode, and
    ''' CargarUsuarios filters the user combo by it.
    ''' </summary>
    Dim IDGrupoActualAccesos As Integer
    Dim IDUsuarioActualAccesos As Integer
    ''' <summary>
    ''' Rights table for the current mode: CfgRGruCam for groups, CfgRUsuCam for users. Its key
    ''' column is "id" plus this name, for example idCfgRGruCam.
    ''' </summary>
    Dim TablaGrupoUsuario As String
    ''' <summary>
    ''' Owner table for the current mode. "id" plus this name is the owner column in the rights
    ''' table (idCfgGrupo or idCfgUsuario), and IDActualAccesos tests it to pick group or user.
    ''' </summary>
    Dim TablaPrin As String

    ''' <summary>
    ''' Group picked on the management page. Between KrNuevoGrupo and Aceptar or Cancelar it instead
    ''' holds the id of the placeholder row that KrNuevoGrupo inserted.
    ''' </summary>
    Dim IDGrupoActualGestion As Integer

    ''' <summary>
    ''' True while the edit panel works on a row that KrNuevoGrupo just inserted, so Cancelar knows
    ''' to delete it.
    ''' </summary>
    Dim NuevoGrupo As Boolean

    Private Sub FRMAccesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            CargarGrupos(cmbGruposAccesos)
            CargarGrupos(cmbGruposGestion)
            ' CargarTree assigns CfgRUsuCam inside its loop, so the group table names are set
            ' after it. The form therefore starts in group mode.
            CargarTree()

            TDBGPermisos.Splits(0).Caption = "Permisos para el Grupo : " & cmbGruposAccesos.Text
            TablaGrupoUsuario = "CfgRGruCam"
            TablaPrin = "CfgGrupo"

            krNavAccesos.SelectedPage = krNavAccesos.Pages(0)

            ' Nodes.Item looks the root up by its Name, which CargarTree set from NombreInterno.
            TRProgramas.SelectedNode = TRProgramas.Nodes.Item("menuhorizontal")
            ' The grid first shows the fields whose parent id is 0.
            CargarDatosPermisos(0)
            TRProgramas.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "FRMAccesos_Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Flips one right and keeps the others consistent. Turning Ver off clears the other five
    ''' rights, and turning any other right on also turns Ver on. Each change is cascaded to all
    ''' descendants of the row's field.
    ''' </summary>
    Private Sub TDBGPermisos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGPermisos.DoubleClick
        Dim Col As Integer
        Dim Celda As Integer
        Dim BkMk As Integer
        Try
            ' Col is the grid column index in query order: 0 key, 1 idCfgCampo, 2 NombreExterno, 3
            ' Crear, 4 Modificar, 5 Eliminar, 6 Ver, 7 Imprimir, 8 Exportar.
            Col = TDBGPermisos.Col

            ' The new value is the opposite of the stored one: "0" gives 1, and anything else
            ' gives 0.
            If (TDBGPermisos.Columns(TDBGPermisos.Col).CellValue(TDBGPermisos.Row)).ToString = "0" Then
                Celda = 1
            Else
                Celda = 0
            End If

            ' A key of -1 marks a field with no stored row for this group or user (the second half
            ' of the UNION in CargarDatosPermisos). Such a field is inserted, while a real key is
            ' updated in place.
            If CDbl(TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row)) >= 0 Then
                ActualizarSeguridad(TDBGPermisos.Columns(TDBGPermisos.Col).DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
            Else
                InsertarSeguridad(TDBGPermisos.Columns(TDBGPermisos.Col).DataField, Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString))
            End If


            Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns(TDBGPermisos.Col).DataField)

            ' The grid is reloaded here and the bookmark restored so the dependent writes below
            ' read column 0 afresh. After an insert, that cell holds the new key instead of -1.
            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(TRProgramas.SelectedNode.Tag)
                BkMk = TDBGPermisos.Bookmark
                CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
                TDBGPermisos.Bookmark = BkMk
            End If

            ' Select Case compares the integer column index with the string labels numerically.
            ' Example: a double-click on column 6 (Ver) that sets 0 also writes 0 to Crear,
            ' Modificar, Eliminar, Imprimir and Exportar, each with its cascade. A click on column
            ' 4 that sets 1 also writes Ver = 1.
            Select Case Col
                Case "6"
                    If Celda = 0 Then
                        ActualizarSeguridad(TDBGPermisos.Columns("Crear").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Crear").DataField)
                        ActualizarSeguridad(TDBGPermisos.Columns("Modificar").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Modificar").DataField)
                        ActualizarSeguridad(TDBGPermisos.Columns("Eliminar").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Eliminar").DataField)
                        ActualizarSeguridad(TDBGPermisos.Columns("Imprimir").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Imprimir").DataField)
                        ActualizarSeguridad(TDBGPermisos.Columns("Exportar").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Exportar").DataField)
                    End If

                Case "3", "4", "5", "7", "8"
                    If Celda = 1 Then
                        ActualizarSeguridad(TDBGPermisos.Columns("Ver").DataField, Celda, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
                        Actualizar_Permisos_En_Cascada(Celda, CInt(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString), TDBGPermisos.Columns("Ver").DataField)
                    End If
            End Select

            ' Reloads once more so the grid shows the dependent changes made above.
            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(TRProgramas.SelectedNode.Tag)
                BkMk = TDBGPermisos.Bookmark
                CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
                TDBGPermisos.Bookmark = BkMk
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGPermisos_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the rights of the current group or user for the direct children of idPadre. Children
    ''' that have a stored row show its values. Those without one come from the UNION ALL branch
    ''' with key -1 and all rights 0. Example: a parent with children 21, 22 and 23, of which only
    ''' 21 and 22 have rows, gives two real rows and one row for 23 keyed -1. Rows sort by
    ''' idCfgTipoCampo, then ORDEN.
    ''' </summary>
    Private Sub CargarDatosPermisos(ByVal idPadre As Integer)
        Dim Query As String
        Dim DT As DataTable
        Dim Ds As DataSet

        Try
            Ds = New DataSet
            DT = New DataTable

            ' The first selected column is named from TablaGrupoUsuario (idCfgRGruCam or
            ' idCfgRUsuCam), so the handlers reach it by index 0 rather than by name.
            Query = "SELECT      	" & TablaGrupoUsuario & ".id" & TablaGrupoUsuario & ",  " & _
                    "	CfgCampo.idCfgCampo,  " & _
                    "	CfgCampo.NombreExterno,  " & _
                    "	" & TablaGrupoUsuario & ".Crear  ,  " & _
                    "	" & TablaGrupoUsuario & ".Modificar ,  " & _
                    "	" & TablaGrupoUsuario & ".Eliminar,  " & _
                    "	" & TablaGrupoUsuario & ".Ver,  " & _
                    "	" & TablaGrupoUsuario & ".Imprimir,  " & _
                    "	" & TablaGrupoUsuario & ".Exportar, " & _
                    "	CfgCampo.ORDEN,     idCfgTipoCampo FROM    " & TablaGrupoUsuario & " INNER JOIN         " & _
                    "CfgCampo ON " & TablaGrupoUsuario & ".idCfgCampo = CfgCampo.idCfgCampo WHERE   (CfgCampo.idCfgCampoPadre = " & idPadre & ")  " & _
                    "AND (" & TablaGrupoUsuario & ".id" & TablaPrin & " = " & IDActualAccesos() & " ) " & _
                    "UNION ALL SELECT      	-1 ,  	CfgCampo.idCfgCampo,  	CfgCampo.NombreExterno,  	0 Crear,  	0 Modificar, 	 	0 AS Eliminar,  	0 AS Ver,  	0 AS Imprimir,  	0 AS Exportar, 	CfgCampo.ORDEN ,  " & _
                    "   idCfgTipoCampo FROM    CfgCampo WHERE   (CfgCampo.idCfgCampoPadre = " & idPadre & ")  AND 	(CfgCampo.idCfgCampo not in ( 			SELECT      				" & TablaGrupoUsuario & ".idCfgCampo 			FROM    " & TablaGrupoUsuario & " INNER JOIN 			        CfgCampo ON " & TablaGrupoUsuario & ".idCfgCampo = CfgCampo.idCfgCampo 			WHERE   (CfgCampo.idCfgCampoPadre = " & idPadre & ")  			AND (" & TablaGrupoUsuario & ".id" & TablaPrin & " = " & IDActualAccesos() & " ) )) " & _
                    "ORDER BY idCfgTipoCampo ASC , ORDEN ASC"

            DT = NegFichas.EjecutarSelect(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)

            TDBGPermisos.DataSource = DT
            TDBGPermisos.Splits(0).DisplayColumns.Item("Crear").Width = 60
            TDBGPermisos.Splits(0).DisplayColumns.Item("Modificar").Width = 60
            TDBGPermisos.Splits(0).DisplayColumns.Item("Eliminar").Width = 60
            TDBGPermisos.Splits(0).DisplayColumns.Item("Ver").Width = 60
            TDBGPermisos.Splits(0).DisplayColumns.Item("Imprimir").Width = 60
            TDBGPermisos.Splits(0).DisplayColumns.Item("Exportar").Width = 60
            ' For each right column, Translate with value items shows the SinPermiso icon for "0"
            ' and the ConPermiso icon for "1" instead of the number. The icons load from
            ' RECURSOS/IMG under the application folder.
            With TDBGPermisos
                .Columns("Crear").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Crear").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Crear").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Crear").ValueItems.AnnotatePicture = False
                .Columns("Crear").ValueItems.Translate = True
                .Columns("Crear").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Crear").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Crear").ValueItems.CycleOnClick = True
                .Columns("Modificar").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Modificar").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Modificar").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Modificar").ValueItems.AnnotatePicture = False
                .Columns("Modificar").ValueItems.Translate = True
                .Columns("Modificar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Modificar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Eliminar").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Eliminar").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Eliminar").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Eliminar").ValueItems.AnnotatePicture = False
                .Columns("Eliminar").ValueItems.Translate = True
                .Columns("Eliminar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Eliminar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Ver").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Ver").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Ver").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Ver").ValueItems.AnnotatePicture = False
                .Columns("Ver").ValueItems.Translate = True
                .Columns("Ver").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Ver").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Imprimir").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Imprimir").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Imprimir").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Imprimir").ValueItems.AnnotatePicture = False
                .Columns("Imprimir").ValueItems.Translate = True
                .Columns("Imprimir").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Imprimir").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Columns("Exportar").ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.Normal
                .Splits(0).DisplayColumns.Item("Exportar").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns.Item("Exportar").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Columns("Exportar").ValueItems.AnnotatePicture = False
                .Columns("Exportar").ValueItems.Translate = True
                .Columns("Exportar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/SinPermiso.ico").ToString)))
                .Columns("Exportar").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", Image.FromFile((My.Application.Info.DirectoryPath.ToString & "/RECURSOS/IMG/ConPermiso.ico").ToString)))
                .Splits(0).DisplayColumns.Item("NombreExterno").Width = 205
                ' Only the name and the six rights stay visible. The key, field id, order and type
                ' columns are still read by index or name in the double-click handler.
                .Splits(0).DisplayColumns.Item("Orden").Visible = False
                .Splits(0).DisplayColumns.Item("idCfgTipoCampo").Visible = False
                .Splits(0).DisplayColumns.Item("idCfgCampo").Visible = False
                .Splits(0).DisplayColumns.Item(0).Visible = False

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarDatosPermisos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a combo to every CfgGrupo row, showing Nombre and carrying idCfgGrupo as its value.
    ''' Item 0 of each DataRowView is the id the SelectedIndexChanged handlers read.
    ''' </summary>
    Private Sub CargarGrupos(ByVal Combo As ComboBox)
        Dim DT As DataTable
        Dim Query As String
        DT = New DataTable

        Query = "SELECT         idCfgGrupo,        Nombre FROM CfgGrupo"
        DT = NegFichas.EjecutarSelect(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)


        Combo.DisplayMember = "Nombre"
        Combo.ValueMember = "idCfgGrupo"
        Combo.DataSource = DT


    End Sub
    ''' <summary>
    ''' Takes the id of the newly picked group, refills the user combo with its members, and reloads
    ''' the selected node's grid for that group.
    ''' </summary>
    Private Sub cmbGruposAccesos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGruposAccesos.SelectedIndexChanged
        Try
            Dim row As System.Data.DataRowView = CType(cmbGruposAccesos.SelectedItem, System.Data.DataRowView)

            IDGrupoActualAccesos = CInt(row.Item(0).ToString)
            CargarUsuarios(cmbUsuariosGrupoAccesos)
            TDBGPermisos.Splits(0).Caption = "Permisos para el Grupo : " & cmbGruposAccesos.Text

            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(TRProgramas.SelectedNode.Tag)
                CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cmbGruposAccesos_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub rbTodoElGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTodoElGrupo.CheckedChanged
        Try
            ' CheckedChanged also fires on the button being cleared, so only the checked side
            ' acts.
            If rbTodoElGrupo.Checked Then
                cmbUsuariosGrupoAccesos.Visible = False
                lblUsuariosGrupoAccesos.Visible = False

                rbTodoElGrupo.ForeColor = Color.Black
                rbUsuario.ForeColor = Color.Gray

                TDBGPermisos.Splits(0).Caption = "Permisos para el Grupo : " & cmbGruposAccesos.Text

                ' The grid is reloaded from the group's table, so a double-click writes the group's rows.
                TablaGrupoUsuario = "CfgRGruCam"
                TablaPrin = "CfgGrupo"
                If Not IsNothing(TRProgramas.SelectedNode) Then CargarDatosPermisos(TRProgramas.SelectedNode.Tag)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "rbTodoElGrupo_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a combo with the users linked to IDGrupoActualAccesos through CfgRUsuGru. It shows
    ''' Usuario and carries idCfgUsuario as the value that IDActualAccesos returns in user mode.
    ''' </summary>
    Private Sub CargarUsuarios(ByVal Combo As ComboBox)
        Dim DT As DataTable
        Dim Query As String

        Try
            DT = New DataTable

            Query = "SELECT      	    CfgUsuario.idCfgUsuario,  	    CfgUsuario.Usuario " & _
                    "FROM   CfgRUsuGru INNER JOIN        CfgUsuario ON CfgRUsuGru.idCfgUsuario = CfgUsuario.idCfgUsuario " & _
                    "WHERE  (CfgRUsuGru.idCfgGrupo = " & IDGrupoActualAccesos & ") "

            DT = NegFichas.EjecutarSelect(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)

            Combo.DisplayMember = "Usuario"
            Combo.ValueMember = "idCfgUsuario"
            Combo.DataSource = DT
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarUsuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub cmbUsuariosGrupoAccesos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUsuariosGrupoAccesos.SelectedIndexChanged
        Try
            Dim row As System.Data.DataRowView = CType(cmbGruposAccesos.SelectedItem, System.Data.DataRowView)

            IDGrupoActualAccesos = CInt(row.Item(0).ToString)
            ' In user mode, IDActualAccesos reads this combo's SelectedValue, so the reload below
            ' shows the chosen user's rows.
            TDBGPermisos.Splits(0).Caption = "Permisos para el Usuario : " & cmbUsuariosGrupoAccesos.Text


            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(TRProgramas.SelectedNode.Tag)
                CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
                TRProgramas.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cmbUsuariosGrupoAccesos_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub rbUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUsuario.CheckedChanged
        Try
            ' Switching to the user tables also changes what IDActualAccesos returns: the user
            ' combo's value instead of the group id.
            If rbUsuario.Checked Then
                cmbUsuariosGrupoAccesos.Visible = True
                lblUsuariosGrupoAccesos.Visible = True
                rbUsuario.ForeColor = Color.Black
                rbTodoElGrupo.ForeColor = Color.Gray

                TDBGPermisos.Splits(0).Caption = "Permisos para el Usuario : " & cmbUsuariosGrupoAccesos.Text
                TablaGrupoUsuario = "CfgRUsuCam"
                TablaPrin = "CfgUsuario"
                If Not IsNothing(TRProgramas.SelectedNode) Then CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "rbUsuario_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the top-level entries (null parent) in Orden order. Each node's Tag holds idCfgCampo,
    ''' which the handlers pass on as idPadre, and its Name the entry's NombreInterno, by which the load
    ''' selects the root (menuhorizontal).
    ''' </summary>
    Private Sub CargarTree()
        Dim Query As String
        Dim DT As DataTable
        Dim x As Integer

        Dim Nodo As System.Windows.Forms.TreeNode

        Try
            DT = New DataTable

            ' Only root entries (null parent) are read. Their children come later from
            ' CargarHijosTree.
            Query = "SELECT    idCfgCampo,            NombreExterno, NombreInterno  " & _
                    "FROM      CfgCampo  " & _
                    "WHERE     (idCfgCampoPadre IS NULL) " & _
                    "ORDER BY Orden "

            DT = NegFichas.EjecutarSelect(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)

            For x = 0 To DT.Rows.Count - 1

                Nodo = New TreeNode
                Nodo.Text = DT.Rows(x).Item(1)
                Nodo.Tag = DT.Rows(x).Item(0)
                Nodo.Name = DT.Rows(x).Item(2)
                Nodo.SelectedImageIndex = 0
                ' Root nodes use image 1, children use image 2, and every node shows image 0 when
                ' selected.
                Nodo.ImageIndex = 1
                TRProgramas.Nodes.Add(Nodo)
                TablaGrupoUsuario = "CfgRUsuCam"

            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarHijosTR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the children of the selected node the first time it is chosen. A node that already has
    ''' children is not queried again, so each level is read at most once per form load. idPadre
    ''' must be that node's Tag, because the new nodes are added under TRProgramas.SelectedNode, not
    ''' under a node found by id. With no selection the call fails and the catch shows the message,
    ''' which is why callers test SelectedNode first.
    ''' </summary>
    Private Sub CargarHijosTree(ByVal idPadre As Integer)

        Dim Query As String
        Dim DT As DataTable
        Dim x As Integer

        Dim Nodo As System.Windows.Forms.TreeNode
        Dim NodeActual As System.Windows.Forms.TreeNode

        Try
            NodeActual = TRProgramas.SelectedNode

            If NodeActual.Nodes.Count = 0 Then
                DT = New DataTable

                Query = "SELECT    idCfgCampo,            NombreExterno  " & _
                        "FROM      CfgCampo  " & _
                        "WHERE     (idCfgCampoPadre = " & idPadre & ") " & _
                        "ORDER BY Orden "
                DT = NegFichas.EjecutarSelect(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)

                For x = 0 To DT.Rows.Count - 1

                    Nodo = New TreeNode
                    Nodo.Text = DT.Rows(x).Item(1)
                    Nodo.Tag = DT.Rows(x).Item(0)
                    Nodo.SelectedImageIndex = 0
                    Nodo.ImageIndex = 2
                    NodeActual.Nodes.Add(Nodo)
                Next
                ' Expanding right after the fill shows the new children. A node with no children
                ' in CfgCampo stays collapsed and is queried again on each selection.
                NodeActual.Expand()
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarHijosTree", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each selection fills the node's children in the tree and shows their rights in the grid.
    ''' </summary>
    Private Sub TRProgramas_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRProgramas.AfterSelect
        Try
            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(TRProgramas.SelectedNode.Tag)
                CargarDatosPermisos(TRProgramas.SelectedNode.Tag)
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TRProgramas_AfterSelect", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub krNavAccesos_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles krNavAccesos.SelectedPageChanged
        Dim NombreActual As String

        NombreActual = Me.krNavAccesos.SelectedPage.Name
        Select Case NombreActual
            Case "krControlAccesos"

            Case "krGestionUsuariosGrupos"
                ' Opening the management page hides the edit panel, which only the Nuevo and
                ' Modificar buttons open.
                Me.SplitContainer6.Panel2Collapsed = True
        End Select
    End Sub

    ''' <summary>
    ''' Depth-first walk under IDPadre. For every child field, it updates the current group's or
    ''' user's row if one exists, or inserts one otherwise, then recurses into that child. Example:
    ''' setting Ver to 0 on field 5, whose children are 8 and 9, with 11 under 9, writes 8, then 9,
    ''' then 11. The method has no handler of its own, so errors reach the caller's Catch.
    ''' </summary>
    Private Sub Actualizar_Permisos_En_Cascada(ByVal Permiso As Integer, ByVal IDPadre As Integer, ByVal Columna As String)
        Dim DT As DataTable
        Dim IDCampo As Integer

        Dim DtCrear As DataTable
        Dim QueryCrear As String

        DT = New DataTable

        DT = NegFichas.EjecutarSelect("SELECT     idCfgCampo FROM         CfgCampo WHERE     (idCfgCampoPadre = " & IDPadre & ") ", Global.NEGGeneral.General.tipoAcceso.VGDatos)

        For x As Integer = 0 To DT.Rows.Count - 1
            IDCampo = CInt(DT.Rows(x).Item(0))

            DtCrear = New DataTable

            ' Looks up this field's row for the current owner. The result decides between update
            ' and insert, so no duplicate row is added.
            QueryCrear = "SELECT     id" & TablaGrupoUsuario & " FROM         " & TablaGrupoUsuario & " WHERE     (idCfgCampo = " & IDCampo & ") AND (id" & TablaPrin & " = " & IDActualAccesos() & ") "
            DtCrear = NegFichas.EjecutarSelect(QueryCrear, Global.NEGGeneral.General.tipoAcceso.VGDatos)

            If DtCrear.Rows.Count > 0 Then
                ActualizarSeguridad(Columna, Permiso, DtCrear.Rows(0).Item(0))
            Else
                InsertarSeguridad(Columna, Permiso, IDCampo)
            End If

            Actualizar_Permisos_En_Cascada(Permiso, IDCampo, Columna)

        Next

    End Sub

    ''' <summary>
    ''' Writes Permiso into column Columna of the single rights row whose key equals Filtro. Columna
    ''' is a grid DataField name, and Filtro is the key text from grid column 0 or from the cascade
    ''' lookup.
    ''' </summary>
    Private Sub ActualizarSeguridad(ByVal Columna As String, ByVal Permiso As Integer, ByVal Filtro As String)
        Dim Query As String
        Query = "UPDATE " & TablaGrupoUsuario & " SET  "
        Query = Query & " " & Columna & "= " & Permiso & "   "
        Query = Query & "WHERE id" & TablaGrupoUsuario & " =" & Filtro

        NegFichas.EjecutarSQL(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)


    End Sub

    ''' <summary>
    ''' Creates the rights row for an owner and field that had none. It sets only the owner id, the
    ''' field and the one column being changed. Both callers reach it only after finding no existing
    ''' row.
    ''' </summary>
    Private Sub InsertarSeguridad(ByVal Columna As String, ByVal Permiso As Integer, ByVal IDCampo As Integer)
        Dim Query As String
        Query = "INSERT INTO " & TablaGrupoUsuario & " ( [id" & TablaPrin & "],  [idCfgCampo],  "
        Query = Query & " [" & Columna & "] )"
        Query = Query & "VALUES ( "
        Query = Query & " " & IDActualAccesos() & " ,   " & IDCampo & " ,  "
        Query = Query & " " & Permiso & " )"

        NegFichas.EjecutarSQL(Query, Global.NEGGeneral.General.tipoAcceso.VGDatos)

    End Sub

    ''' <summary>
    ''' The group (group mode) or the user chosen in the user combo (user mode) whose rights the grid shows and
    ''' changes.
    ''' </summary>
    Private Function IDActualAccesos() As Integer
        ' CInt of an empty SelectedValue gives 0, so user mode with no user selected works on
        ' owner id 0.
        Return If(TablaPrin = "CfgUsuario", CInt(cmbUsuariosGrupoAccesos.SelectedValue), IDGrupoActualAccesos)
    End Function

    ''' <summary>
    ''' Reserves a new group at once. The id from CalcularIdMaximo is inserted as a bare CfgGrupo
    ''' row, so Aceptar can fill it with an UPDATE and Cancelar can remove it with a DELETE.
    ''' </summary>
    Private Sub KrNuevoGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KrNuevoGrupo.Click
        NuevoGrupo = True
        txtIDGrupo.Text = NegFichas.CalcularIdMaximo("CfgGrupo", Global.NEGGeneral.General.tipoAcceso.VGDatos)
        txtNombreGrupo.Text = ""

        CargarDepartamentos()

        ' From here until Aceptar or Cancelar, the management id points at the placeholder, not at
        ' the combo's group.
        IDGrupoActualGestion = CInt(txtIDGrupo.Text)

        NegFichas.EjecutarSQL("INSERT INTO CfgGrupo (IDCfgGrupo) VALUES (" & IDGrupoActualGestion & ")", Global.NEGGeneral.General.tipoAcceso.VGDatos)

        SplitContainer6.Panel2Collapsed = False
    End Sub
    ''' <summary>
    ''' Loads the management page's current group into the edit panel. Columns are read by position:
    ''' 0 id, 1 name, 2 department. A missing row fails at Rows(0).
    ''' </summary>
    Private Sub krModificarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles krModificarGrupo.Click
        Dim DT As DataTable
        DT = New DataTable

        NuevoGrupo = False

        DT = NegFichas.EjecutarSelect("SELECT * FROM CfgGrupo WHERE IDCfgGrupo=" & IDGrupoActualGestion, Global.NEGGeneral.General.tipoAcceso.VGDatos)
        txtIDGrupo.Text = DT.Rows(0).Item(0)
        txtNombreGrupo.Text = DT.Rows(0).Item(1)
        CargarDepartamentos()
        If Not IsDBNull(DT.Rows(0).Item(2)) Then
            ' The stored department id is selected by value, as Aceptar saves SelectedValue.
            cmbDepartamento.SelectedValue = DT.Rows(0).Item(2)

        End If
        SplitContainer6.Panel2Collapsed = False

    End Sub
    Private Sub CargarDepartamentos()
        Dim DT As DataTable
        DT = New DataTable

        ' Departments are read through the VGCliente access, not VGDatos like the rest of the
        ' form.
        DT = NegFichas.EjecutarSelect("SELECT * FROM TIPDEPARTAMENTO ", Global.NEGGeneral.General.tipoAcceso.VGCliente)
        cmbDepartamento.DisplayMember = "DesTIPDEPARTAMENTO"
        cmbDepartamento.ValueMember = "idTIPDEPARTAMENTO"
        cmbDepartamento.DataSource = DT
    End Sub
    Private Sub KrEliiminarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KrEliiminarGrupo.Click
        Dim Resp As String
        Resp = MessageBox.Show("¿Esta seguro que desea eliminar el Grupo " & cmbGruposGestion.Text & "?", "Eliminar Grupo", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        ' The dialog result, held as text, is converted to a number and compared with vbYes.
        If CDbl(Resp) = vbYes Then
            NegFichas.EjecutarSQL("DELETE FROM CfgGrupo WHERE idCfgGrupo=" & IDGrupoActualGestion, Global.NEGGeneral.General.tipoAcceso.VGDatos)
            ' Its members, rights, templates and notices (with their recipients) go too: the next group takes its id.
            Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
            Conexion.AgregarParametro("idCfgGrupo", IDGrupoActualGestion)
            ' Recipients go first, because their filter needs the group's CfgAgenda rows, which
            ' the loop deletes next.
            Conexion.EjecutarSQL("DELETE FROM CfgAgeEnvio WHERE idCfgAgenda IN (SELECT idCfgAgenda FROM CfgAgenda WHERE idCfgGrupo=@idCfgGrupo)", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            ' The parameter is added again before each table's statement, so each DELETE receives
            ' idCfgGrupo.
            For Each Tabla As String In {"CfgAgenda", "CfgRUsuGru", "CfgRGruCam", "PlanGrupo"}
                Conexion.AgregarParametro("idCfgGrupo", IDGrupoActualGestion)
                Conexion.EjecutarSQL("DELETE FROM " & Tabla & " WHERE idCfgGrupo=@idCfgGrupo", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
            Next
            ' Both group combos are refilled so neither keeps listing the deleted group.
            CargarGrupos(cmbGruposAccesos)
            CargarGrupos(cmbGruposGestion)
        End If
    End Sub

    Private Sub KrAceptarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KrAceptarGrupo.Click
        ' The name box is marked required (CbEsRequerido): an empty name is refused with its message.
        If txtNombreGrupo.validar() Then Exit Sub
        ' Single quotes in the name are doubled so the text stays inside the SQL literal. With no
        ' department selected, CInt yields 0.
        NegFichas.EjecutarSQL("UPDATE CfgGrupo SET Nombre='" & Replace(txtNombreGrupo.Text, "'", "''") & "',    idTipDepartamento=" & CInt(cmbDepartamento.SelectedValue) & " WHERE IDCfgGrupo=" & IDGrupoActualGestion & " ", Global.NEGGeneral.General.tipoAcceso.VGDatos)
        CargarGrupos(cmbGruposAccesos)
        CargarGrupos(cmbGruposGestion)
        SplitContainer6.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' Closes the edit panel. For a group that is still new, it first deletes the placeholder row
    ''' from KrNuevoGrupo and takes the management id back from the combo, which still shows the
    ''' previously picked group.
    ''' </summary>
    Private Sub KrCancelarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KrCancelarGrupo.Click
        Dim row As System.Data.DataRowView


        If NuevoGrupo Then
            NegFichas.EjecutarSQL("DELETE FROM CfgGrupo WHERE IDCfgGrupo=" & IDGrupoActualGestion & "", Global.NEGGeneral.General.tipoAcceso.VGDatos)

            row = CType(cmbGruposGestion.SelectedItem, System.Data.DataRowView)
            IDGrupoActualGestion = CInt(row.Item(0).ToString)

        End If

        SplitContainer6.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' Picking a group on the management page sets IDGrupoActualGestion, which both lists,
    ''' Modificar, Eliminar and the move buttons use. It then fills the member and non-member grids
    ''' and their captions.
    ''' </summary>
    Private Sub cmbGruposGestion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGruposGestion.SelectedIndexChanged
        Dim row As System.Data.DataRowView = CType(cmbGruposGestion.SelectedItem, System.Data.DataRowView)

        IDGrupoActualGestion = CInt(row.Item(0).ToString)
        CargarUsuariosGrupoActual()
        CargarUsuariosLibres()
        TDBGUsuariosLibres.Splits(0).Caption = "Usuarios que NO pertenecen al Grupo " & cmbGruposGestion.Text
        TDBGUsuariosGrupo.Splits(0).Caption = "Usuarios que pertenecen al Grupo " & cmbGruposGestion.Text
    End Sub
    ''' <summary>
    ''' Column 0 holds the link row key (idCfgRUsuGru), not the user id. btnVerUna and btnVerTodas
    ''' delete by it.
    ''' </summary>
    Private Sub CargarUsuariosGrupoActual()
        Dim DT As DataTable
        DT = New DataTable

        DT = NegFichas.EjecutarSelect("SELECT   CfgRUsuGru.idCfgRUsuGru,          CfgUsuario.Usuario FROM     CfgRUsuGru INNER JOIN          CfgUsuario ON CfgRUsuGru.idCfgUsuario = CfgUsuario.idCfgUsuario WHERE    (CfgRUsuGru.idCfgGrupo =" & IDGrupoActualGestion & ") ", Global.NEGGeneral.General.tipoAcceso.VGDatos)
        TDBGUsuariosGrupo.DataSource = DT
        TDBGUsuariosGrupo.Splits(0).DisplayColumns.Item(0).Visible = False
    End Sub
    ''' <summary>
    ''' Lists users with no CfgRUsuGru row for this group, including users in no group at all.
    ''' Column 0 is the user id that the add buttons insert.
    ''' </summary>
    Private Sub CargarUsuariosLibres()
        Dim DT As DataTable
        DT = New DataTable

        DT = NegFichas.EjecutarSelect("SELECT     idCfgUsuario, Usuario FROM         CfgUsuario WHERE     (NOT (idCfgUsuario IN            (SELECT   CfgRUsuGru.idCfgUsuario             FROM     CfgRUsuGru             WHERE    CfgRUsuGru.idCfgGrupo = " & IDGrupoActualGestion & "))) ", Global.NEGGeneral.General.tipoAcceso.VGDatos)
        TDBGUsuariosLibres.DataSource = DT
        TDBGUsuariosLibres.Splits(0).DisplayColumns.Item(0).Visible = False
    End Sub

    ''' <summary>
    ''' Links the highlighted non-member to the group under a new key from CalcularIdMaximo, then
    ''' refreshes both grids so the user moves across.
    ''' </summary>
    Private Sub btnOcultarUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarUna.Click
        NegFichas.EjecutarSQL(" INSERT INTO CfgRUsuGru (IDCfgRUsuGru, idCfgGrupo, IdCfgUsuario) VALUES (" & NegFichas.CalcularIdMaximo("CfgRUsuGru", Global.NEGGeneral.General.tipoAcceso.VGDatos) & ",   " & IDGrupoActualGestion & ",  " & TDBGUsuariosLibres.Columns(0).CellText(TDBGUsuariosLibres.Row) & ")", Global.NEGGeneral.General.tipoAcceso.VGDatos)
        CargarUsuariosGrupoActual()
        CargarUsuariosLibres()
    End Sub

    ''' <summary>
    ''' Walks the non-member grid from its first row and links each user. A new key is computed per
    ''' insert, and the grids are reloaded only after the loop so the rows do not shift while being
    ''' walked.
    ''' </summary>
    Private Sub btnOcultarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarTodas.Click
        TDBGUsuariosLibres.MoveFirst()
        For x As Integer = 0 To TDBGUsuariosLibres.RowCount - 1
            NegFichas.EjecutarSQL(" INSERT INTO CfgRUsuGru (IDCfgRUsuGru, idCfgGrupo, IdCfgUsuario) VALUES (" & NegFichas.CalcularIdMaximo("CfgRUsuGru", Global.NEGGeneral.General.tipoAcceso.VGDatos) & ",   " & IDGrupoActualGestion & ",  " & TDBGUsuariosLibres.Columns(0).CellText(TDBGUsuariosLibres.Row) & ")", Global.NEGGeneral.General.tipoAcceso.VGDatos)
            TDBGUsuariosLibres.MoveNext()
        Next
        CargarUsuariosGrupoActual()
        CargarUsuariosLibres()
    End Sub


    ''' <summary>
    ''' Removes the highlighted membership by its link key. The user then reappears among the
    ''' non-members.
    ''' </summary>
    Private Sub btnVerUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerUna.Click

        NegFichas.EjecutarSQL("DELETE FROM CfgRUsuGru WHERE IDCfgRUsuGru= " & TDBGUsuariosGrupo.Columns(0).CellText(TDBGUsuariosGrupo.Row), Global.NEGGeneral.General.tipoAcceso.VGDatos)

        CargarUsuariosGrupoActual()
        CargarUsuariosLibres()
    End Sub

    ''' <summary>
    ''' Deletes every membership shown for the group, row by row from the first, then reloads both
    ''' lists once.
    ''' </summary>
    Private Sub btnVerTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerTodas.Click
        TDBGUsuariosGrupo.MoveFirst()
        For x As Integer = 0 To TDBGUsuariosGrupo.RowCount - 1
            NegFichas.EjecutarSQL("DELETE FROM CfgRUsuGru WHERE IDCfgRUsuGru= " & TDBGUsuariosGrupo.Columns(0).CellText(TDBGUsuariosGrupo.Row), Global.NEGGeneral.General.tipoAcceso.VGDatos)
            TDBGUsuariosGrupo.MoveNext()
        Next
        CargarUsuariosGrupoActual()
        CargarUsuariosLibres()
    End Sub

    Private Sub TDBGPermisos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGPermisos.Click

    End Sub
End Class
