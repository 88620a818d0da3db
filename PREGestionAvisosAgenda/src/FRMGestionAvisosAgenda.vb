' Lets a user choose, per user group, which configuration fields of type 4 raise agenda notices
' (CfgAgenda rows), and which users each notice goes to (CfgAgeEnvio rows). The group combo sets
' IDGrupoActualAccesos. The tree of CfgCampo nodes, loaded one level at a time, picks the parent
' whose children fill the permissions grid. Double-clicking a grid row creates or deletes that
' field's notice. Selecting a row with a real notice sets idCfgAgenda and shows the two recipient
' grids, where users are moved between available and included. All SQL runs through NegFichas on
' the AppAgenda access type, and each grid is reloaded after every write.
Imports C1.Win.C1TrueDBGrid
Public Class FRMGestionAvisosAgenda
    'Objeto de Negocio Fichas
    Dim NegFichas As New NEGFichas.General
    'Objeto de Negocio General
    Dim NegGeneral As New NEGGeneral.General
    ''' <summary>
    ''' Id of the group chosen in cmbGruposAccesos; every CfgAgenda query and insert filters on it.
    ''' </summary>
    Dim IDGrupoActualAccesos As Integer
    Dim IDUsuarioActualAccesos As Integer
    Dim TablaGrupoUsuario As String
    Dim TablaPrin As String
    ''' <summary>
    ''' Id of the notice selected in TDBGPermisos; set only by RowColChange and read by the
    ''' recipient queries and inserts.
    ''' </summary>
    Dim idCfgAgenda As Integer

#Region "Control de Accesos"
    Private Sub FRMGestionAgenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Binding the combo's DataSource normally raises SelectedIndexChanged, which sets
            ' IDGrupoActualAccesos and loads that group's users. The tree is still empty then, so
            ' that handler skips its tree and grid refresh.
            CargarGrupos(cmbGruposAccesos)
            CargarTree()
            TDBGPermisos.Splits(0).Caption = "Avisos Agenda para el Grupo : " & cmbGruposAccesos.Text
            TablaGrupoUsuario = "CfgRGruCam"
            TablaPrin = "CfgGrupo"

            krNavAccesos.SelectedPage = krNavAccesos.Pages(0)

            ' Setting SelectedNode raises AfterSelect, which loads the node's children and grid if
            ' a node is found under that key.
            TRProgramas.SelectedNode = TRProgramas.Nodes("menuhorizontal")
            ' Loads the grid for parent id 0, replacing whatever AfterSelect may have just bound.
            CargarDatosPermisos(0)

            TRProgramas.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "FRMAccesos_Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Toggles a notice for the clicked field. Column 0 holds the CfgAgenda id, or -1 when the
    ''' group has no notice for that field. So an existing notice is deleted and a missing one is
    ''' created.
    ''' </summary>
    Private Sub TDBGPermisos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGPermisos.DoubleClick
        Try
            Dim iCol As Integer = TDBGPermisos.Col
            Dim Permiso As Integer
            If TDBGPermisos.Columns(TDBGPermisos.Col).CellValue(TDBGPermisos.Row).ToString = "0" Then
                Permiso = 1
            Else
                Permiso = 0
            End If

            ' The cell text is compared with 0 by implicit conversion; a real id such as 7 takes
            ' the delete branch, and -1 takes the insert branch.
            If TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row) >= 0 Then
                ActualizarSeguridad(TDBGPermisos.Columns(TDBGPermisos.Col).DataField, Permiso, TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row).ToString)
            Else
                ' The screen name is passed as Columna, and it ends up inside the generated
                ' Mensaje text.
                InsertarSeguridad(TDBGPermisos.Columns("Nombre Pantalla").Text, Permiso, CType(TDBGPermisos.Columns("idCfgCampo").CellText(TDBGPermisos.Row).ToString, Integer))

            End If

            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree(CInt(TRProgramas.SelectedNode.Tag))
                ' The reload keeps the same ORDER BY ORDEN row order, and the toggled field only
                ' moves between the two UNION halves. Restoring the bookmark therefore leaves the
                ' cursor on the same field.
                Dim Bookmark As Integer = TDBGPermisos.Bookmark
                CargarDatosPermisos(CInt(TRProgramas.SelectedNode.Tag))
                TDBGPermisos.Bookmark = Bookmark
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "TDBGPermisos_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one row per child field of idPadre with idCfgTipoCampo 4. The first SELECT returns
    ''' fields that already have a notice for the current group (real idCfgAgenda, Agenda 1, stored
    ''' Mensaje). The UNION ALL half returns the rest with idCfgAgenda -1, Agenda 0 and 'SIN
    ''' MENSAJE'. Example: field 12 with notice 7 gives (7, 12, group, name, 1, msg, …); field 13
    ''' without a notice gives (-1, 13, 1, name, 0, 'SIN MENSAJE', …).
    ''' </summary>
    Private Sub CargarDatosPermisos(ByVal idPadre As Integer)
        Try
            Dim ds As New DataSet
            Dim Tabla As New DataTable
            Dim Sql As String = "" _
            & "SELECT  DISTINCT " _
            & vbTab & "CfgAgenda.idCfgAgenda,  " _
            & vbTab & "CfgAgenda.idCfgCampo,  " _
            & vbTab & "CfgAgenda.idCfgGrupo,  " _
            & vbTab & "CfgCampo.NombreExterno [Nombre Pantalla],  " _
            & vbTab & "1 as Agenda, " _
            & vbTab & "CfgAgenda.Mensaje,  " _
            & vbTab & "ORDEN, " _
            & vbTab & "idCfgTipoCampo " _
            & "FROM    CfgAgenda INNER JOIN " _
            & "        CfgCampo ON CfgAgenda.idCfgCampo = CfgCampo.idCfgCampo " _
            & "WHERE  (CfgCampo.idCfgCampoPadre = " & idPadre & ") AND (CfgAgenda.idCfgGrupo =" & IDGrupoActualAccesos & ") " _
            & " AND (CfgCampo.idCfgTipoCampo =4)   " _
            & "UNION ALL SELECT   " _
            & "DISTINCT   " _
            & vbTab & "- 1,  " _
            & vbTab & "idCfgCampo , " _
            & vbTab & "1 AS IDCFGGRUPO, " _
            & vbTab & "NombreExterno,  " _
            & vbTab & "0 AS Agenda, " _
            & vbTab & "'SIN MENSAJE' AS MENSAJE, " _
            & vbTab & "ORDEN, " _
            & vbTab & "idCfgTipoCampo " _
            & "FROM     CfgCampo " _
            & "WHERE   (CfgCampo.idCfgCampoPadre = " & idPadre & ") " _
            & "AND " _
            & vbTab & "(NOT (idCfgCampo IN " _
            & vbTab & vbTab & "(SELECT     IDCFGCAMPO " _
            & vbTab & vbTab & "FROM          CFGAGENDA " _
            & vbTab & vbTab & "WHERE      IDCFGGRUPO = " & IDGrupoActualAccesos & "))) AND (CfgCampo.idCfgTipoCampo =4)  " _
            & "ORDER BY ORDEN ASC "
            Tabla = NegFichas.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.AppAgenda)
            ' Rebinding regenerates the grid columns, so the formatting below has to be reapplied
            ' after each load.
            TDBGPermisos.DataSource = Tabla
            TDBGPermisos.Splits(0).DisplayColumns("Agenda").Width = 60
            With TDBGPermisos
                .Columns("Agenda").ValueItems.Presentation = PresentationEnum.Normal
                .Splits(0).DisplayColumns("Agenda").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns("Agenda").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Columns("Agenda").ValueItems.AnnotatePicture = False
                ' With Translate on, the 0 and 1 values in Agenda are shown as the two icons added
                ' below instead of as digits.
                .Columns("Agenda").ValueItems.Translate = True

                ''Activa los dos Valores 0 y 1
                .Columns("Agenda").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("0", (System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath.ToString() & "/RECURSOS/IMG/SinPermiso.ico").ToString()))))
                .Columns("Agenda").ValueItems.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", (System.Drawing.Image.FromFile((My.Application.Info.DirectoryPath.ToString() & "/RECURSOS/IMG/ConPermiso.ico").ToString()))))
                .Columns("Agenda").ValueItems.CycleOnClick = True

                .Splits(0).DisplayColumns("Nombre Pantalla").Width = 205
                .Splits(0).DisplayColumns("Orden").Visible = False
                .Splits(0).DisplayColumns("idCfgTipoCampo").Visible = False
                .Splits(0).DisplayColumns("IDCFGGRUPO").Visible = False
                .Splits(0).DisplayColumns("idCfgCampo").Visible = False
                ' Hides column 0, the idCfgAgenda value that the DoubleClick and RowColChange
                ' handlers read by position.
                .Splits(0).DisplayColumns(0).Visible = False
                .MarqueeStyle = MarqueeEnum.HighlightCell
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarDatosPermisos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Fills a combo with all groups, showing Nombre and keeping idCfgGrupo as the value. This
    ''' method has no Try, so errors reach the caller's handler.
    ''' </summary>
    Private Sub CargarGrupos(ByVal Combo As ComboBox)
        Dim Tabla As New DataTable
        Dim Sql As String = "SELECT         idCfgGrupo, " _
                        & "       Nombre " _
                        & "FROM CfgGrupo"
        Tabla = NegFichas.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.AppAgenda)
        Combo.DisplayMember = "Nombre"
        Combo.ValueMember = "idCfgGrupo"
        Combo.DataSource = Tabla
    End Sub
    Private Sub cmbGruposAccesos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGruposAccesos.SelectedIndexChanged
        Try
            Dim drv As DataRowView = cmbGruposAccesos.SelectedItem
            ' drv(0) is idCfgGrupo; its string is converted implicitly to the Integer field.
            IDGrupoActualAccesos = drv(0).ToString
            CargarUsuarios(cmbUsuariosGrupoAccesos)
            ' The caption set on load says "Avisos Agenda" but is replaced with "Permisos" from
            ' here on.
            TDBGPermisos.Splits(0).Caption = "Permisos para el Grupo : " & cmbGruposAccesos.Text

            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree((CInt(TRProgramas.SelectedNode.Tag)))
                CargarDatosPermisos(CInt(TRProgramas.SelectedNode.Tag))
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "cmbGruposAccesos_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub rbTodoElGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTodoElGrupo.CheckedChanged
        Try
            If rbTodoElGrupo.Checked Then
                cmbUsuariosGrupoAccesos.Visible = False
                lblUsuariosGrupoAccesos.Visible = False
                rbTodoElGrupo.ForeColor = Color.Black
                rbUsuario.ForeColor = Color.Gray
                TDBGPermisos.Splits(0).Caption = "Permisos para el Grupo : " & cmbGruposAccesos.Text
                TablaGrupoUsuario = "CfgRGruCam"
                TablaPrin = "CfgGrupo"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "rbTodoElGrupo_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the users that belong to the current group through CfgRUsuGru. It depends on
    ''' IDGrupoActualAccesos having been set first.
    ''' </summary>
    Private Sub CargarUsuarios(ByVal Combo As ComboBox)
        Try
            Dim Tabla As New DataTable
            Dim Sql As String = "SELECT      " & vbTab & "    CfgUsuario.idCfgUsuario,  " _
                            & vbTab & "    CfgUsuario.Usuario " _
                            & "FROM   CfgRUsuGru INNER JOIN " _
                            & "       CfgUsuario ON CfgRUsuGru.idCfgUsuario = CfgUsuario.idCfgUsuario " _
                            & "WHERE  (CfgRUsuGru.idCfgGrupo = " & IDGrupoActualAccesos & ") "
            Tabla = NegFichas.EjecutarSelect(Sql, Global.NEGGeneral.General.tipoAcceso.AppAgenda)
            Combo.DisplayMember = "Usuario"
            Combo.ValueMember = "idCfgUsuario"
            Combo.DataSource = Tabla
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarUsuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmbUsuariosGrupoAccesos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUsuariosGrupoAccesos.SelectedIndexChanged
        Try
            ' Reads the group combo, not the user combo, so IDGrupoActualAccesos stays the group
            ' id and the grid reload below is still filtered by group.
            Dim drv As DataRowView = cmbGruposAccesos.SelectedItem
            IDGrupoActualAccesos = drv(0).ToString
            TDBGPermisos.Splits(0).Caption = "Permisos para el Usuario : " & cmbUsuariosGrupoAccesos.Text
            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree((CInt(TRProgramas.SelectedNode.Tag)))
                CargarDatosPermisos(CInt(TRProgramas.SelectedNode.Tag))
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "cmbUsuariosGrupoAccesos_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub rbUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUsuario.CheckedChanged
        Try
            If rbUsuario.Checked Then
                cmbUsuariosGrupoAccesos.Visible = True
                lblUsuariosGrupoAccesos.Visible = True
                rbUsuario.ForeColor = Color.Black
                rbTodoElGrupo.ForeColor = Color.Gray
                TDBGPermisos.Splits(0).Caption = "Permisos para el Usuario : " & cmbUsuariosGrupoAccesos.Text
                TablaGrupoUsuario = "CfgRUsuCam"
                TablaPrin = "CfgUsuario"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "rbUsuario_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    ''' <summary>
    ''' Adds one root node per CfgCampo with no parent, in Orden order. Each node's Tag holds
    ''' idCfgCampo, which later handlers convert with CInt and use as idPadre.
    ''' </summary>
    Private Sub CargarTree()
        Try
            Dim Tabla As New DataTable
            Tabla = NegFichas.EjecutarSelect("SELECT    idCfgCampo, " _
                                               & "           NombreExterno " _
                                               & " FROM      CfgCampo " _
                                               & " WHERE     (idCfgCampoPadre IS NULL) ORDER BY Orden ", Global.NEGGeneral.General.tipoAcceso.AppAgenda)

            For AuxContador = 0 To Tabla.Rows.Count - 1
                Dim Tnode As New TreeNode
                Tnode.Text = Tabla.Rows(AuxContador)(1)

                Tnode.Tag = Tabla.Rows(AuxContador)(0)
                Tnode.SelectedImageIndex = 0
                Tnode.ImageIndex = 1
                'Mostramos los TreeNode en el Tr
                TRProgramas.Nodes.Add(Tnode)
                ' Runs once per root node; Load later sets TablaGrupoUsuario back to "CfgRGruCam"
                ' after this method returns.
                TablaGrupoUsuario = "CfgRUsuCam"
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarHijosTR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads children on demand under the selected node, not under a node looked up from idPadre.
    ''' So every caller passes the selected node's Tag. With no node selected, N is Nothing and the
    ''' resulting exception is shown by the Catch.
    ''' </summary>
    Private Sub CargarHijosTree(ByVal idPadre As Integer)
        Try
            Dim N As TreeNode = TRProgramas.SelectedNode
            ' Children are queried only while the node has none. An expanded branch is not
            ' reloaded, but a leaf with no children is re-queried on every selection.
            If N.Nodes.Count = 0 Then
                Dim Tabla As New DataTable
                Tabla = NegFichas.EjecutarSelect("SELECT    idCfgCampo, " _
                                                & "           NombreExterno " _
                                                & " FROM      CfgCampo " _
                                                & " WHERE     (idCfgCampoPadre = " & idPadre & ") ORDER BY Orden ", Global.NEGGeneral.General.tipoAcceso.AppAgenda)
                For AuxContador = 0 To Tabla.Rows.Count - 1
                    Dim Tnode As New TreeNode
                    Tnode.Text = Tabla.Rows(AuxContador)(1)

                    Tnode.Tag = Tabla.Rows(AuxContador)(0)
                    Tnode.SelectedImageIndex = 0
                    Tnode.ImageIndex = 2
                    N.Nodes.Add(Tnode)
                Next
                N.Expand()
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarHijosTree", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Each selection lazily expands the node and shows its child fields in the permissions grid.
    ''' </summary>
    Private Sub TRProgramas_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRProgramas.AfterSelect
        Try
            If Not IsNothing(TRProgramas.SelectedNode) Then
                CargarHijosTree((CInt(TRProgramas.SelectedNode.Tag)))
                CargarDatosPermisos(CInt(TRProgramas.SelectedNode.Tag))
                TRProgramas.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "TRProgramas_AfterSelect", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the notice whose id is in Filtro, then its recipients. Columna and Permiso are not
    ''' read here. If the second delete fails, the notice row is already gone and the exception goes
    ''' to the DoubleClick handler.
    ''' </summary>
    Private Sub ActualizarSeguridad(ByVal Columna As String, ByVal Permiso As Integer, ByVal Filtro As String)
        Dim Sql As String
        'Borro el registro del aviso de agenda
        Sql = ("DELETE FROM CfgAgenda  ")
        Sql += ("WHERE idCfgAgenda =" & Filtro)
        NegFichas.EjecutarSQL(Sql, Global.NEGGeneral.General.tipoAcceso.AppAgenda)
        ' Its recipients go too: the next notice takes its id.
        Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
        ' Filtro came from the grid's id cell as text, so it is converted back to Integer for the
        ' parameter.
        Conexion.AgregarParametro("idCfgAgenda", CInt(Filtro))
        Conexion.EjecutarSQL("DELETE FROM CfgAgeEnvio WHERE idCfgAgenda=@idCfgAgenda", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)

    End Sub
    ''' <summary>
    ''' Inserts a notice for field IDCampo and the current group, using the id returned by
    ''' CalcularIdMaximo. The message records where it was created from; single quotes in the node
    ''' text and screen name are doubled so the SQL literal stays closed. Example: node O'Neil and
    ''' screen Alta give 'Creado Automaticamente desde : O''Neil - Alta'.
    ''' </summary>
    Private Sub InsertarSeguridad(ByVal Columna As String, ByVal Permiso As Integer, ByVal IDCampo As Integer)
        Dim Sql As String
        'Inserto un nuevo registro
        Sql = "INSERT INTO CfgAgenda ( [idCfgAgenda],  [idCfgCampo],  [idCfgGrupo],Mensaje )"
        Sql += "VALUES ( "
        Sql += " " & NegFichas.CalcularIdMaximo("CfgAgenda", Global.NEGGeneral.General.tipoAcceso.AppAgenda).ToString & " ,   "
        Sql += " " & IDCampo.ToString & " ,  "
        Sql += " " & IDGrupoActualAccesos & " ,"
        Sql += " 'Creado Automaticamente desde : " & Replace(TRProgramas.SelectedNode.Text, "'", "''") & " - " & Replace(Columna, "'", "''") & "' )"


        NegFichas.EjecutarSQL(Sql, Global.NEGGeneral.General.tipoAcceso.AppAgenda)
    End Sub

#End Region
    ''' <summary>
    ''' Shows the recipient panel only for rows with a positive notice id. It records that id in
    ''' idCfgAgenda and loads both user grids first. Rows holding -1 or 0 collapse the panel, and an
    ''' empty cell leaves it unchanged.
    ''' </summary>
    Private Sub TDBGPermisos_RowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles TDBGPermisos.RowColChange
        If TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row) <> "" Then
            If TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row) > 0 Then
                idCfgAgenda = CInt(TDBGPermisos.Columns(0).CellText(TDBGPermisos.Row))
                CargarUsuariosDisponibles()
                CargarUsuariosIncluidos()
                SplitContainer3.Panel2Collapsed = False
            Else
                SplitContainer3.Panel2Collapsed = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds the user under the cursor in the available grid as a recipient of the current notice,
    ''' then reloads both lists so that user moves across.
    ''' </summary>
    Private Sub TDBGUsuariosDisponibles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDBGUsuariosDisponibles.DoubleClick
        AgregarUsuariosCitaAgenda(CInt(TDBGUsuariosDisponibles.Columns(0).CellText(TDBGUsuariosDisponibles.Row)))
        CargarUsuariosDisponibles()
        CargarUsuariosIncluidos()

    End Sub
    ''' <summary>
    ''' Inserts one CfgAgeEnvio row linking idCfgAgenda to the user. The new row's id is the value
    ''' returned by CalcularIdMaximo for that table. Errors are shown, not rethrown, so callers
    ''' still reload the grids.
    ''' </summary>
    Private Sub AgregarUsuariosCitaAgenda(ByVal idUsuario As Integer)
        Try
            NegFichas.EjecutarSQL("INSERT INTO CFGAGEENVIO (IDCFGAGEENVIO,IDCFGAGENDA,IDCFGUSUARIO) VALUES (  " _
                                  & NegFichas.CalcularIdMaximo("CfgAgeEnvio", Global.NEGGeneral.General.tipoAcceso.AppAgenda).ToString _
                                  & ",  " & idCfgAgenda & ",  " & idUsuario & "  )", _
Global.NEGGeneral.General.tipoAcceso.AppAgenda)

        Catch ex As Exception
            MessageBox.Show(ex.Message(), "AgregarUsuariosCitaAgenda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes a single recipient row by its CfgAgeEnvio id, not by user id.
    ''' </summary>
    Private Sub QuitarUsuariosCitaAgenda(ByVal idCfgAgendaEnvio As Integer)
        Try
            NegFichas.EjecutarSQL(" DELETE FROM CfgAgeEnvio " _
                                 & " WHERE idCfgAgeEnvio=" & idCfgAgendaEnvio & " ", _
Global.NEGGeneral.General.tipoAcceso.AppAgenda)
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "QuitarUsuariosCitaAgenda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Lists every CfgUsuario not yet linked to the current notice. Column 0 is read as the user id
    ''' by the add buttons; columns 0, 2, 3 and 4 are hidden, leaving column 1 visible.
    ''' </summary>
    Private Sub CargarUsuariosDisponibles()
        Try
            TDBGUsuariosDisponibles.DataSource = NegFichas.EjecutarSelect("SELECT * FROM CFGUSUARIO WHERE idCfgUsuario not in (" _
                                                            & " SELECT idCfgUsuario " _
                                                            & " FROM CfgAgeEnvio " _
                                                            & " WHERE idCfgAgenda=" & idCfgAgenda & " )", Global.NEGGeneral.General.tipoAcceso.AppAgenda)
            TDBGUsuariosDisponibles.Splits(0).DisplayColumns(0).Visible = False
            TDBGUsuariosDisponibles.Splits(0).DisplayColumns(2).Visible = False
            TDBGUsuariosDisponibles.Splits(0).DisplayColumns(3).Visible = False
            TDBGUsuariosDisponibles.Splits(0).DisplayColumns(4).Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarUsuariosDisponibles", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the recipients of the current notice with their user name. Column 0 of CfgAgeEnvio.*
    ''' is passed to QuitarUsuariosCitaAgenda as the row id, and the first four columns are hidden.
    ''' </summary>
    Private Sub CargarUsuariosIncluidos()
        Try
            TDBGUsuariosIncluidos.DataSource = NegFichas.EjecutarSelect( _
"SELECT CfgAgeEnvio.*, CfgUsuario.Usuario " _
& " FROM   CfgAgeEnvio INNER JOIN" _
& "        CfgUsuario ON CfgAgeEnvio.idCfgUsuario = CfgUsuario.idCfgUsuario " _
& "WHERE idCfgAgenda=" & idCfgAgenda & " ", Global.NEGGeneral.General.tipoAcceso.AppAgenda)
            TDBGUsuariosIncluidos.Splits(0).DisplayColumns(0).Visible = False
            TDBGUsuariosIncluidos.Splits(0).DisplayColumns(1).Visible = False
            TDBGUsuariosIncluidos.Splits(0).DisplayColumns(2).Visible = False
            TDBGUsuariosIncluidos.Splits(0).DisplayColumns(3).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CargarUsuariosIncluidos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub btnVerUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerUna.Click
        ' The RowCount check keeps an empty grid from reading a cell that does not exist.
        If TDBGUsuariosDisponibles.RowCount > 0 Then
            AgregarUsuariosCitaAgenda(CInt(TDBGUsuariosDisponibles.Columns(0).CellText(TDBGUsuariosDisponibles.Row)))
            CargarUsuariosDisponibles()
            CargarUsuariosIncluidos()
        End If
    End Sub

    Private Sub btnVerTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerTodas.Click
        If TDBGUsuariosDisponibles.RowCount > 0 Then
            TDBGUsuariosDisponibles.MoveFirst()
            ' Reads each row's id by row index, so all available users are added before the single
            ' reload below refreshes both grids.
            For i = 0 To TDBGUsuariosDisponibles.RowCount - 1
                AgregarUsuariosCitaAgenda(CInt(TDBGUsuariosDisponibles.Columns(0).CellText(i)))
            Next
            CargarUsuariosDisponibles()
            CargarUsuariosIncluidos()
        End If
    End Sub

    Private Sub btnOcultarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarTodas.Click
        If TDBGUsuariosIncluidos.RowCount > 0 Then
            TDBGUsuariosIncluidos.MoveFirst()
            ' Removes every listed recipient by row index, then reloads once, leaving the included
            ' grid empty.
            For i = 0 To TDBGUsuariosIncluidos.RowCount - 1
                QuitarUsuariosCitaAgenda(CInt(TDBGUsuariosIncluidos.Columns(0).CellText(i)))
            Next
            CargarUsuariosDisponibles()
            CargarUsuariosIncluidos()
        End If
    End Sub

    Private Sub btnOcultarUna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultarUna.Click
        If TDBGUsuariosIncluidos.RowCount > 0 Then
            ' Removes only the recipient under the cursor, then reloads so that user reappears
            ' among the available ones.
            QuitarUsuariosCitaAgenda(CInt(TDBGUsuariosIncluidos.Columns(0).CellText(TDBGUsuariosIncluidos.Row)))
            CargarUsuariosDisponibles()
            CargarUsuariosIncluidos()
        End If
    End Sub
End Class
