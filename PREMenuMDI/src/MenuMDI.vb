' Main MDI window: it builds its navigation menus from a per-user security table, opens child
' forms from external DLLs by reflection, and keeps a toolbar of Close/New/Modify/Delete pages in
' step with the rights of the active child. CargarDatosMenus must run first, because it fills
' dtSeguridadUsuario, the horizontal pages and the NavBar groups. A link click or a window-menu
' click goes through NavBarLinkItem, which either brings an already open form forward
' (EstaAbierto, AbrirFormulario) or creates one (the CrearEnsamblado* methods) and records it in
' CMVentana. Toolbar clicks act on ActiveMdiChild through the mi2/pInfo members captured at table
' creation. A tray icon with its own context menu handles restore, user change, hiding while
' minimized and exit.
Imports DevExpress.XtraNavBar
Imports System.Reflection
Public Class MenuMDI

    ''' <summary>
    ''' Runs the query on TablaTemporal that lists the child groups of a folder page.
    ''' </summary>
    Dim NGSql As New NEGGeneralAdvGrid.SQL
    ''' <summary>
    ''' Keeps the last page other than "VENTANA", so that selecting that page can show the window
    ''' list and then switch back.
    ''' </summary>
    Dim ultimaPagina As New ComponentFactory.Krypton.Navigator.KryptonPage 'Dos invocaciones se disparan al cambiar el menu de la hoirzontal
    ''' <summary>
    ''' CierraTodasVentanas sets this after it drops the temporary table, so that MnuMdi_Closing
    ''' does not drop it a second time.
    ''' </summary>
    Public tablaTEMPeliminada As Boolean = False
    ''' <summary>
    ''' Base caption. Me.Text is reset to it, or set to it followed by " - " and the caption of the
    ''' current option.
    ''' </summary>
    Dim titulo As String = My.Application.Info.Title
    Public NEGGeneral As New NEGGeneral.General
    Public negFichas As New NEGFichas.General
    ''' <summary>
    ''' Name of the last toolbar page pressed. Llamada_GC_DoubleClick_Tabla writes it into the
    ''' child's estadoFicha property, so the record form knows whether it was opened for New or
    ''' Modify.
    ''' </summary>
    Protected TBtnPulsado As String = ""
    ''' <summary>
    ''' Must be set before TieneConsulta, whose query filters on it.
    ''' </summary>
    Public NombreForm As String
    ''' <summary>
    ''' Toggled from the tray menu and read on every resize to decide whether a minimized window is
    ''' hidden.
    ''' </summary>
    Public ocultarMinimizado As Boolean = False


    Public strConsulta As String
    Public NEGMenuMDI As New NEGMenuMDI.General
    ''' <summary>
    ''' Tag of the last clicked option, which is its idCfgCampo as text.
    ''' </summary>
    Public opcionMenu As String
    ''' <summary>
    ''' One row per menu option, looked up by idCfgCampo or NombreInterno. It holds idCfgTipoCampo,
    ''' idCfgTipoFicha, the Crear/Modificar/Eliminar flags, NombreEnsamblado and CargaTabla. The
    ''' column at index 2 is used as the window caption, and the column at index 1 as a name with a
    ''' two-character prefix.
    ''' </summary>
    Public dtSeguridadUsuario As New DataTable
    ''' <summary>
    ''' Set to True once CargarDatosMenus has loaded the menus.
    ''' </summary>
    Public creado As Boolean
    ''' <summary>
    ''' Tray menu. Its item order is fixed by CargarIconoBarraTareas: 0 Restaurar, 1 separator, 2
    ''' Acerca de, 3 separator, 4 Cambiar de Usuario, 5 Ocultar, 6 separator, 7 Salir.
    ''' </summary>
    Public ContextMenu1 As New ContextMenu
    ''' <summary>
    ''' Wraps opcionMenu as an Object; assigning a value stores it through an implicit conversion to
    ''' String.
    ''' </summary>
    Public Property _opcionMenu() As Object
        Set(ByVal Value As Object)
            opcionMenu = Value
        End Set
        Get
            Return opcionMenu
        End Get
    End Property
    ''' <summary>
    ''' Declared WithEvents so that a double click on the icon reaches Restaurar_Click.
    ''' </summary>
    Public WithEvents NotifyIcon1 As New System.Windows.Forms.NotifyIcon
    Public idUsuario As Integer
    ''' <summary>
    ''' Name of the per-session table queried by krHorizontal_Selected and dropped when the window
    ''' closes or the user changes.
    ''' </summary>
    Public TablaTemporal As String
    ''' <summary>
    ''' Id of this process, captured at load. It is handed to some forms inside a one-row DataTable
    ''' and used by FinalizarProcesos to end the process.
    ''' </summary>
    Dim IDPROCESO As Integer
    ''' <summary>
    ''' mi, mi2 and pInfo are filled by CrearEnsambladoTabla for the table form it created most
    ''' recently. The toolbar invokes mi2 (GC_DoubleClick) and sets pInfo (estadoFicha) on whichever
    ''' child is active, so they assume that child has the same members.
    ''' </summary>
    Protected mi As MethodInfo
    Protected mi2 As MethodInfo
    Protected pInfo As PropertyInfo
    ''' <summary>
    ''' Index into Application.OpenForms returned by EstaAbierto, or -1 when no form matches.
    ''' </summary>
    Protected NumFormularioAbrir As Integer
    Protected IDCfgCampo As Integer
    ''' <summary>
    ''' idCfgTipoCampo of the clicked option, as text. 5 is a table, 10 is a business-operation
    ''' form, and 6 to 9 open nothing.
    ''' </summary>
    Protected TipoForm As String
    ''' <summary>
    ''' Passed to eliminarRelacion when a row is deleted.
    ''' </summary>
    Protected APLICACION As String

    Private Sub MenuMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' Kept for FinalizarProcesos and for the DataTable that CrearEnsamblado passes to
            ' constructors.
            IDPROCESO = System.Diagnostics.Process.GetCurrentProcess().Id
            Me.Text = titulo
            ' Every toolbar handler returns the selection to page 6. Selected fires only when the
            ' selection changes, so moving back lets the same button be pressed again.
            Me.krBotonesMDI.SelectedIndex = 6
            Call CargarIconoBarraTareas()
            ' Until a table opens, only Cerrar is enabled.
            Call ActivarBotonesMdi(True, False, False, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MenuMDI_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub MnuMdi_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' When the tray option is on, a minimized window is hidden completely, leaving only the
        ' tray icon to restore it.
        If Me.WindowState = FormWindowState.Minimized Then
            If ocultarMinimizado Then
                Me.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing validates as .NET does, through Validate (the active control; Mono's checks none), and not every
    ''' box of the open records (Mono's close validates them all, and an empty number bound in a record would
    ''' keep the program open).
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate(True)
    End Function

    Private Sub MnuMdi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            'Elimina la tabla temporal
            NotifyIcon1.Visible = False
            NotifyIcon1 = Nothing
            ContextMenu1 = Nothing
            ' The temporary table is dropped here unless a user change already dropped it.
            If tablaTEMPeliminada = False Then
                NEGMenuMDI.EliminarTablaTemporal(TablaTemporal)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MnuMdi_Closing", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub krHorizontal_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles krHorizontal.Selected
        Dim x As Integer
        Try
            ' "VENTANA" is not a group page. It pops up the list of open windows and then
            ' reselects the previous page, so the groups shown do not change.
            If e.Item.Text.ToUpper = "VENTANA" Then
                Call menuVentanasAbiertas()
                krHorizontal.SelectedPage = ultimaPagina
                e = Nothing
                Exit Sub
            End If

            ultimaPagina = CType(sender, ComponentFactory.Krypton.Navigator.KryptonNavigator).SelectedPage
            ' All groups are hidden first; only those belonging to the selected page are shown
            ' again.
            For x = 0 To NavBar.Groups.Count - 1
                NavBar.Groups(x).Visible = False
            Next
            ' A Tag starting with "8" marks a folder page. From its third character on, the Tag
            ' holds the parent idCfgCampo, so a tag whose text from the third character is 17
            ' shows every visible group whose parent is 17, ordered by Orden.
            If Strings.Left(CType(e.Item, ComponentFactory.Krypton.Navigator.KryptonPage).Tag, 1) = "8" Then
                Dim Sql As String = "SELECT     NombreInterno FROM         " & TablaTemporal & " WHERE     (idCfgCampoPadre = " & CLng(Mid(CType(e.Item, ComponentFactory.Krypton.Navigator.KryptonPage).Tag, 3)) & " ) AND VER =1 ORDER BY Orden "
                Dim dt As New DataTable
                dt = NGSql.EjecutarSelect(Sql, 0)
                For x = 0 To dt.Rows.Count - 1
                    If NavBar.Groups.Count > 0 Then
                        ' Groups are looked up by name, so each NombreInterno returned must match
                        ' a NavBar group name.
                        NavBar.Groups(dt.Rows(x).Item(0).ToString).Visible = True
                    End If
                Next
            Else
                ' For any other page, the group sharing the page's Name is shown.
                NavBar.Groups(CType(e.Item, ComponentFactory.Krypton.Navigator.KryptonPage).Name).Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "krHorizontal_Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub NavBar_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBar.LinkClicked
        ' The link's Tag carries the idCfgCampo text and its ItemName the NombreInterno of the
        ' option.
        NavBarLinkItem(CType(e.Link.Item, DevExpress.XtraNavBar.NavElement).Tag, e.Link.ItemName, e.Link.Caption)
    End Sub

    ''' <summary>
    ''' Central dispatcher for menu options, reached from NavBar links and from the open-windows
    ''' menu. It decides, by field type, whether to bring an existing form forward or create one.
    ''' Either way it leaves opcionMenu, IDCfgCampo, TipoForm and the caption set for the option.
    ''' </summary>
    Private Sub NavBarLinkItem(ByVal plinkItemTag As String, ByVal plinItemName As String, ByVal plinkItemCaption As String)
        Dim dv As DataView
        Try
            opcionMenu = plinkItemTag
            Me.Text = titulo & " - " & plinkItemCaption
            dv = dtSeguridadUsuario.DefaultView
            ' If the id has no row, dv.Item(0) throws and the Catch shows the error.
            dv.RowFilter = "idCfgCampo = " & plinkItemTag
            Me.TipoForm = dv.Item(0)("idCfgTipoCampo").ToString
            Me.IDCfgCampo = CInt(plinkItemTag)

            Select Case CInt(Me.TipoForm)
                Case 5 'Tabla
                    ' Ficha type 3 is a form without a table of its own. It opens by the class
                    ' name after the dot, e.g. "PRExyz.frmA" is looked up as "frmA".
                    If CInt(dtSeguridadUsuario.Select("NombreInterno='" & plinItemName & "'")(0).Item("idCfgTipoFicha")) = 3 Then
                        Me.NumFormularioAbrir = EstaAbierto(Mid(plinItemName, InStr(plinItemName, ".") + 1))
                        If Me.NumFormularioAbrir >= 0 Then
                            Call AbrirFormulario(Me.NumFormularioAbrir)
                        Else
                            Call CrearEnsamblado(plinItemName, Me.IDCfgCampo)
                            'Genera menu contextual
                            itemAdd(plinItemName, Me.IDCfgCampo, plinkItemCaption)
                        End If
                        krBotonesMDI.Enabled = True  'como es un forulario sin tabla, activamos botones para poder Cerrar el formulario
                        Call ActivarBotonesMdi(True, False, False, False)
                    Else
                        ' Table options carry a two-character "op" prefix, which is removed to get
                        ' the form name, e.g. "opClientes" gives "Clientes".
                        Me.NumFormularioAbrir = EstaAbierto(Strings.Right(plinItemName, plinItemName.Length - 2))
                        If Me.NumFormularioAbrir >= 0 Then
                            'mira si hay un formulari abierto de una entidad para el mismo campo
                            Dim idTabla As Integer = EstaAbierto(NEGGeneral.DameNombres(Strings.Right(plinItemName, plinItemName.Length - 2), 2))
                            If idTabla >= 0 Then
                                AbrirFormulario(idTabla)
                                krBotonesMDI.Enabled = False
                            Else
                                Call AbrirFormulario(Me.NumFormularioAbrir)
                                krBotonesMDI.Enabled = True
                                ' The table is active again, so its "op" row sets
                                ' New/Modify/Delete from the user's rights.
                                ComprobarSeguridadNEM(dtSeguridadUsuario.Select("NombreInterno='op" & ActiveMdiChild.Name & "'")(0).Item("idCfgCampo"))

                            End If
                        Else
                            If Me.NumFormularioAbrir >= 0 Then
                                Call AbrirFormulario(Me.NumFormularioAbrir)
                                krBotonesMDI.Enabled = False
                            Else
                                ' NombreEnsamblado gives the DLL and namespace that hold the
                                ' table's form class.
                                Call CrearEnsambladoTabla(plinItemName, Me.IDCfgCampo, dtSeguridadUsuario.Select("NombreInterno='" & plinItemName & "'")(0).Item("NombreEnsamblado"))
                                'Genera menu contextual
                                itemAdd(plinItemName, Me.IDCfgCampo, plinkItemCaption)
                            End If
                            ' The new or reactivated form is now ActiveMdiChild, and its "op" row
                            ' supplies the idCfgCampo whose rights drive the toolbar.
                            ComprobarSeguridadNEM(dtSeguridadUsuario.Select("NombreInterno='op" & ActiveMdiChild.Name & "'")(0).Item("idCfgCampo"))
                        End If

                    End If
                Case 10  'Ficha de Operacion de Negocio
                    ' NombreForm is set before creation because CrearEnsambladoEAExterna passes it
                    ' on to the new form.
                    Me.NombreForm = plinItemName
                    Me.NumFormularioAbrir = EstaAbierto(Me.NombreForm)
                    If Me.NumFormularioAbrir >= 0 Then
                        Call AbrirFormulario(Me.NumFormularioAbrir)
                    Else
                        Call CrearEnsambladoEAExterna(plinItemName, Me.IDCfgCampo)
                        'Genera menu contextual
                        itemAdd(plinItemName, Me.IDCfgCampo, plinkItemCaption)
                    End If
                    krBotonesMDI.Enabled = True  'como es un forulario sin tabla, activamos botones para poder Cerrar el formulario
                    Call ActivarBotonesMdi(True, False, False, False)
                ' Folders and other non-form types only expand the menu.
                Case 6, 7, 8, 9 'Smnuevo, docfi, folder, programa
                    Exit Sub
            End Select


        Catch ex As Exception
            ' On failure, the window-menu entry of the active child is removed.
            itemRemove(Me.IDCfgCampo)
            MessageBox.Show(ex.Message, "NavBar_LinkClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Overridable with an empty body; restoring from the tray is left to derived forms.
    ''' </summary>
    Public Overridable Sub Restaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
    End Sub
    Private Sub AcercaDe_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MessageBox.Show(Application.ProductName & " v" & Application.ProductVersion, "Acerca de ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Opens a borderless, topmost, light-yellow note window filled by a multiline text box. The
    ''' second opacity assignment, 0.8, is the one that remains.
    ''' </summary>
    Private Sub LanzarNota_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim F As New System.Windows.Forms.Form, TB As New System.Windows.Forms.TextBox
        TB.Multiline = True
        TB.Font = New System.Drawing.Font("Thaoma", 10, FontStyle.Bold, GraphicsUnit.Pixel)
        F.Controls.Add(TB)
        TB.Dock = System.Windows.Forms.DockStyle.Fill
        TB.BackColor = System.Drawing.Color.LightYellow
        F.ShowInTaskbar = False
        F.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        F.ShowIcon = False
        F.MinimizeBox = False
        F.MaximizeBox = False
        F.AllowTransparency = True  ' permitir gestionar la opacidad 
        F.Opacity = 0.5             ' establecer la opacidad al 50% 
        F.Show()                    ' mostrar el formulario 
        F.TopMost = True            ' establecer en primer plano 
        F.BackColor = System.Drawing.Color.LightYellow  ' establecer el color de fondo 
        F.Opacity = 0.8             ' aplicar la opacidad 
    End Sub

    ''' <summary>
    ''' Releases the tray icon and menu, then ends the process by Kill. MnuMdi_Closing does not run
    ''' on this path, so neither does its temporary-table drop.
    ''' </summary>
    Public Sub Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NotifyIcon1.Visible = False
        NotifyIcon1 = Nothing
        ContextMenu1.Dispose()
        ContextMenu1 = Nothing
        FinalizarProcesos()
    End Sub
    Private Sub CambiarUsurio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' TBtnPulsado records the user change before every window is closed.
        Me.TBtnPulsado = "PCambiarUsuario"
        Call CierraTodasVentanas()
    End Sub

    Private Sub OcultarMinimizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Index 5 is the "Ocultar al estar minimizado" item. Adding items before it in
            ' CargarIconoBarraTareas would make this toggle a different item.
            If Not ContextMenu1.MenuItems.Item(5).Checked Then
                ContextMenu1.MenuItems.Item(5).Checked = True
                ocultarMinimizado = True
                If Me.WindowState = FormWindowState.Minimized Then
                    Me.Visible = False
                End If
            Else
                ContextMenu1.MenuItems.Item(5).Checked = False
                ocultarMinimizado = False
                ' Turning the option off while minimized makes the window visible again, still
                ' minimized.
                If Me.WindowState = FormWindowState.Minimized Then
                    Me.Visible = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "OcultarMinimizado_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
    Private Sub krBotonesMDI_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles krBotonesMDI.Selected
        ' CierraTodasVentanas hides the window and moves the selection, so selections made while
        ' hidden are ignored.
        If Me.Visible = False Then
            Exit Sub
        End If
        Try
            Select Case e.Item.Name
                Case "S"
                    'no hace nada simplemente es para partir los botones introducidos en el krBotonesMDI
                Case "PModificar", "PNuevo"
                    Me.TBtnPulsado = e.Item.Name
                    Try
                        ' With no active child this throws, and the empty inner Catch ignores the
                        ' click.
                        Me.NombreForm = ActiveMdiChild.Name
                        krBotonesMDI.SelectedIndex = 6
                        ' Only frmTabla children take part. The three form kinds use the same
                        ' test: GC_DoubleClick by reflection for a field of type 5 whose ficha
                        ' type is not 3, and MetodoGrid_DoubleClick otherwise.
                        Select Case CType(ActiveMdiChild, PREFormTablaAdvGrid.frmTabla).tipoFormulario.ToUpper
                            Case "NORMAL"
                                'Si no es una tabla de vinculacion
                                If Not dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoFicha").ToString = "3" And dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoCampo").ToString = "5" Then
                                    Call Llamada_GC_DoubleClick_Tabla(True)
                                Else
                                    Call Llamada_GC_DoubleClick_Tabla(False)
                                End If
                            Case "FINANCIERO"
                                If Not dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoFicha").ToString = "3" And dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoCampo").ToString = "5" Then
                                    Call Llamada_GC_DoubleClick_Tabla(True)
                                Else
                                    Call Llamada_GC_DoubleClick_Tabla(False)
                                End If
                            Case "SIMPLE"
                                If Not dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoFicha").ToString = "3" And dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgTipoCampo").ToString = "5" Then
                                    Call Llamada_GC_DoubleClick_Tabla(True)
                                Else
                                    Call Llamada_GC_DoubleClick_Tabla(False)
                                End If
                        End Select
                        ' The toolbar stays disabled while the record form is open.
                        ' Event_Ficha_Cerrada then calls MetodoFichaCerrada, which restores it.
                        krBotonesMDI.Enabled = False
                    Catch ex As Exception

                    End Try

                Case "PEliminar"
                    Me.TBtnPulsado = e.Item.Name
                    krBotonesMDI.SelectedIndex = 6
                    ' The table's own name and selected id identify the row to delete; the grid is
                    ' refreshed only when eliminarRelacion returns True.
                    If NEGMenuMDI.eliminarRelacion(NEGGeneral.DameNombres(ActiveMdiChild.Name, 0), CType(Application.OpenForms.Item(ActiveMdiChild.Name), PREFormTablaAdvGrid.frmTabla).DevolveridTablaSeleccionada, APLICACION) Then
                        CType(Application.OpenForms.Item(ActiveMdiChild.Name), PREFormTablaAdvGrid.frmTabla).RefrescarGrid()
                    End If

                Case "PCambiarUsuario"
                    Me.TBtnPulsado = e.Item.Name
                    If Me.Visible Then
                        Call CierraTodasVentanas()
                        Me.krBotonesMDI.SelectedIndex = 6
                    End If
                Case "PCerrar"
                    Me.TBtnPulsado = e.Item.Name
                    ' With a child, its open-window record and window-menu entry are removed
                    ' before Close. itemRemove reads ActiveMdiChild, so it must run while that
                    ' form is still active.
                    If Not ActiveMdiChild Is Nothing Then
                        Call negFichas.EliminarVentanaAbierta("op" & ActiveMdiChild.Name, Me.idUsuario, False)
                        Call itemRemove(Me.IDCfgCampo)
                        ActiveMdiChild.Close()
                        ' After the close, the caption and toolbar are recomputed for whichever
                        ' child is active now.
                        Call ventanaActiva()
                        PEliminar.Refresh()
                        PModificar.Refresh()
                        PNuevo.Refresh()
                    Else
                        ' With no child, Cerrar ends the application after confirmation, and every
                        ' open-window record of the user is cleared first.
                        If MessageBox.Show("Se va a cerrar la aplicación, ¿ Desea continuar ? ", "Cerrar aplicación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = MsgBoxResult.Yes Then
                            Call negFichas.EliminarVentanaAbierta("", Me.idUsuario, True)
                            Me.Close()
                        End If
                    End If
                    Me.krBotonesMDI.SelectedIndex = 6
                Case "PMisDoc"
                    Me.TBtnPulsado = e.Item.Name
                    Me.krBotonesMDI.SelectedIndex = 6
                    If Me.Visible Then
                        ' The document form opens as option 2 through the same loader as other
                        ' external forms.
                        Call CrearEnsamblado("PREGestionDocumental.FRMDocumento", 2)
                    End If
                Case Else
                    Me.krBotonesMDI.SelectedIndex = 6
            End Select
        Catch ex As Exception  'si no hay hija activa, salta el error.
            MessageBox.Show(ex.Message, "krBotonesMDI_Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Nuevo / Modificar sobre la tabla activa: deja en estadoFicha el botón pulsado y abre su ficha,
    ''' con GC_DoubleClick si la opción es una tabla con DLL asociada o con MetodoGrid_DoubleClick si no.
    ''' </summary>
    Protected Sub Llamada_GC_DoubleClick_Tabla(ByVal tablaConDLL As Boolean)
        ' Both members come from the table most recently created by CrearEnsambladoTabla.
        ' GC_DoubleClick is invoked with two Nothing arguments, as if called as an event handler.
        pInfo.SetValue(ActiveMdiChild, TBtnPulsado, Nothing)
        If tablaConDLL Then
            mi2.Invoke(ActiveMdiChild, New Object() {Nothing, Nothing})
        Else
            CType(ActiveMdiChild, PREFormTablaAdvGrid.frmTabla).MetodoGrid_DoubleClick()
        End If
    End Sub
    ''' <summary>
    ''' Also wired to each table's Event_Ficha_Abierta, so opening a record form disables the
    ''' toolbar.
    ''' </summary>
    Protected Sub DesactivarBotonesMdi()
        krBotonesMDI.Enabled = False
    End Sub
    Protected Sub ActivarBotonesMdi(ByVal Cerrar As Boolean, ByVal Nuevo As Boolean, ByVal Modificar As Boolean, ByVal Eliminar As Boolean)
        krBotonesMDI.Pages.Item("PCerrar").Enabled = Cerrar
        krBotonesMDI.Pages.Item("PNuevo").Enabled = Nuevo
        krBotonesMDI.Pages.Item("PModificar").Enabled = Modificar
        krBotonesMDI.Pages.Item("PEliminar").Enabled = Eliminar
        ' Cerrar, Nuevo, Modificar and Eliminar are set together in that order. The other toolbar
        ' pages keep their state.
        Me.krBotonesMDI.Refresh()
    End Sub
    Public Sub ActivarBotonMdi(ByVal Estado As Boolean, ByVal tipoBoton As String)
        Try
            ' Only "Nuevo", "Eliminar" and "Modificar" are accepted; any other value, including
            ' "Cerrar", is ignored.
            If tipoBoton = "Nuevo" Or tipoBoton = "Eliminar" Or tipoBoton = "Modificar" Then
                krBotonesMDI.Pages.Item("P" & tipoBoton).Enabled = Estado
                Me.krBotonesMDI.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ActivarBotonMdi", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the OpenForms index of the form whose Name matches the text after the first dot, or
    ''' -1. For example "PREGestionDocumental.FRMDocumento" is sought as "FRMDocumento". The loop
    ''' keeps the last match, and the index is only valid until a form opens or closes.
    ''' </summary>
    Public Function EstaAbierto(ByVal NombreForm As String) As Integer
        Dim i As Integer = -1
        Dim j As Integer

        If NombreForm.Contains(".") Then
            NombreForm = NombreForm.Substring(NombreForm.IndexOf(".") + 1, NombreForm.Length - 1 - NombreForm.IndexOf("."))
        End If
        For j = 0 To Application.OpenForms.Count - 1

            If Application.OpenForms.Item(j).Name = NombreForm Then
                i = j
            End If
        Next

        Return i
    End Function

    Protected Sub AbrirFormulario(ByVal NumForm As Integer)
        ' Activate gives the form the focus, and BringToFront puts it on top of the MDI z-order.
        Application.OpenForms.Item(NumForm).Activate()
        Application.OpenForms.Item(NumForm).BringToFront()
    End Sub

    ''' <summary>
    ''' Sets New/Modify/Delete from the first row with this idCfgCampo: "0" disables a button and
    ''' any other value enables it. For example Crear=1, Modificar=0, Eliminar=0 leaves only PNuevo
    ''' enabled. With no matching row, dv.Item(0) throws, and callers rely on their own Catch.
    ''' </summary>
    Public Sub ComprobarSeguridadNEM(ByVal idCfgCampo As Integer)

        krBotonesMDI.Enabled = True
        Dim dv As DataView
        dv = New DataView(dtSeguridadUsuario, "idCfgCampo= " & idCfgCampo, "", DataViewRowState.CurrentRows)
        If dv.Item(0)("Crear").ToString = "0" Then
            krBotonesMDI.Pages.Item("PNuevo").Enabled = False
        Else
            krBotonesMDI.Pages.Item("PNuevo").Enabled = True
        End If
        If dv.Item(0)("Modificar").ToString = "0" Then
            krBotonesMDI.Pages.Item("PModificar").Enabled = False
        Else
            krBotonesMDI.Pages.Item("PModificar").Enabled = True
        End If
        If dv.Item(0)("Eliminar").ToString = "0" Then
            krBotonesMDI.Pages.Item("PEliminar").Enabled = False
        Else
            krBotonesMDI.Pages.Item("PEliminar").Enabled = True
        End If
        Me.krBotonesMDI.Pages.Item("PNuevo").Refresh()
        Me.krBotonesMDI.Pages.Item("PModificar").Refresh()
        Me.krBotonesMDI.Pages.Item("PEliminar").Refresh()
    End Sub

    Protected Sub CierraTodasVentanas()
        If MessageBox.Show("Se van a cerrar todas las ventanas. " & Chr(13) & Chr(10) & "¿Desea continuar? ", "Cambiar de usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = MsgBoxResult.Yes Then
            Dim i As Integer = Application.OpenForms.Count
            i -= 1
            Try
                ' The form at index 1 is closed repeatedly until one form remains, so whichever
                ' form sits at index 0 stays open. Errors from a single Close are ignored.
                Do While Application.OpenForms.Count > 1
                    Try
                        Application.OpenForms(1).Close()
                    Catch ex As Exception
                    End Try
                Loop
                ' The window is hidden and its pages cleared, which leaves the menus to be rebuilt
                ' by CargarDatosMenus for the next user.
                Me.Visible = False
                Me.krHorizontal.Pages.Clear()
                'Elimina la tabla temporal
                NEGMenuMDI.EliminarTablaTemporal(Me.TablaTemporal)
                ' Prevents MnuMdi_Closing from dropping the same table again.
                tablaTEMPeliminada = True

            Catch ex As Exception
                MessageBox.Show(ex.Message, "CierraTodasVentanas" & Me.ActiveMdiChild.Name & "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Fills krHorizontal and NavBar and returns the security table. It must run before any option
    ''' is clicked, since every dispatcher reads dtSeguridadUsuario.
    ''' </summary>
    Public Sub CargarDatosMenus(ByVal idUsuario As Integer, ByVal pnombreTablaTemp As String)
        dtSeguridadUsuario = NEGMenuMDI.CargarSeguridad(Me.krHorizontal, pnombreTablaTemp, NavBar, idUsuario)
        creado = True
    End Sub
    'Crea el notyfy icon en el espacio de notificaciones
    Public Sub CargarIconoBarraTareas()

        ' Element 0 Item 1
        Me.ContextMenu1.MenuItems.Add("&Restaurar", New System.EventHandler(AddressOf Restaurar_Click))
        ' mark this menu item as the default
        Me.ContextMenu1.MenuItems(0).DefaultItem = True

        ' Add a separator menu item
        Me.ContextMenu1.MenuItems.Add("-")

        ' Element 1 Item 1
        Me.ContextMenu1.MenuItems.Add("&Acerca de...", New System.EventHandler(AddressOf AcercaDe_Click))
        ' Elemento 1 Item 2
        Me.ContextMenu1.MenuItems.Add("-")

        'Elemento 1 Item 3
        Me.ContextMenu1.MenuItems.Add("&Cambiar de Usuario", New System.EventHandler(AddressOf CambiarUsurio_Click))
        'Elemento 1 Item 4
        Me.ContextMenu1.MenuItems.Add("&Ocultar al estar minimizado", New System.EventHandler(AddressOf OcultarMinimizado_Click))

        ' Element 3 Item 1
        Me.ContextMenu1.MenuItems.Add("-")

        ' Element 3 Item 2
        Me.ContextMenu1.MenuItems.Add("&Salir", New System.EventHandler(AddressOf Salir_Click))


        ' The tray icon reuses the form icon and shows the product name as its tooltip.
        With NotifyIcon1
            .Icon = Me.Icon
            .ContextMenu = ContextMenu1
            .Text = Application.ProductName
            .Visible = True
        End With



    End Sub

    ''' <summary>
    ''' Returns the idConsulta of the user's predefined query for NombreForm, or -1 when none
    ''' exists. Single quotes in the name are doubled so the literal stays closed. NombreForm must
    ''' already be set, as CrearEnsambladoTabla does.
    ''' </summary>
    Public Function TieneConsulta() As Integer

        Dim dt As New DataTable
        strConsulta = "SELECT  (idConsulta) FROM Consulta WHERE idUsuario=" & Me.idUsuario & " AND NombreForm='" & Replace(Me.NombreForm, "'", "''") & "' AND Predefinida=1"
        dt = negFichas.EjecutarSelect(strConsulta, 0)
        If dt.Rows.Count = 0 Then
            Return -1
        Else
            Return dt.Rows(0).Item(0)
        End If
    End Function

    ''' <summary>
    ''' Shows one message box per open form with its Name.
    ''' </summary>
    Protected Sub formulariosAbiertos()
        Dim f As Form
        For Each f In Application.OpenForms
            MessageBox.Show(f.Name, "formulariosAbiertos", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Next
    End Sub

    ''' <summary>
    ''' Recomputes the caption and toolbar for whatever child is active after a form closes. When
    ''' only one form remains, or no child is active, just Cerrar stays enabled.
    ''' </summary>
    Protected Sub ventanaActiva()
        Dim tipoFomulario As String
        Dim i As Integer
        Try
            If Application.OpenForms.Count = 1 Then
                Me.ActivarBotonesMdi(True, False, False, False)
                Me.Text = titulo
            ElseIf Me.ActiveMdiChild Is Nothing Then
                Me.Text = titulo
                Me.ActivarBotonesMdi(True, False, False, False)
                Exit Sub
            Else
                'Para saber si es una ventana o un formulario
                'pregunto si tiene una "_"
                Dim inicio As Integer = Me.ActiveMdiChild.Name.IndexOf("_")

                If inicio = -1 Then
                    'Si no tiene es necesario activar los botonesMDI
                    Me.ActivarBotonesMdi(True, False, False, False)
                Else
                    'Si tiene _F, se trata del formulario, no necesitan botones, y tiene TituloVentana,otros Titulos (Otros Autores T)
                    tipoFomulario = Me.ActiveMdiChild.Name.Substring(Me.ActiveMdiChild.Name.LastIndexOf("_") - 1, 1).ToUpper
                    Select Case tipoFomulario
                        Case "F"
                            Try
                                Me.DesactivarBotonesMdi()
                                ' Record forms disable the toolbar and take their caption from the
                                ' "op" row of the name derived by DameNombres.
                                Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='op" & NEGGeneral.DameNombres(Me.ActiveMdiChild.Name, 3) & "'")(0).Item(2).ToString
                            Catch ex As Exception
                                krBotonesMDI.Enabled = True
                                Me.ActivarBotonesMdi(True, False, False, False)
                                ' Form.ToString returns the type's full name followed by ", Text:
                                ' ...", so the text before the comma is the full type name. It is
                                ' used here as NombreInterno for forms without an "op" row.
                                Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='" & Me.ActiveMdiChild.ToString.Substring(0, Me.ActiveMdiChild.ToString.IndexOf(",")) & "'")(0).Item(2).ToString
                            End Try

                        Case "T" 'Tablas
                            i = EstaAbierto(NEGGeneral.DameNombres(Me.ActiveMdiChild.Name, 2)) 'Para saber si esta abierta la misma ficha para el proposito
                            ' Tables whose name does not start with "EA" get rights from their
                            ' "op" row, unless a record form of theirs is open. In that case the
                            ' record form is brought forward and the toolbar disabled.
                            If Me.ActiveMdiChild.Name.Substring(0, 2).ToUpper <> "EA" Then
                                If i = -1 Then
                                    Try
                                        ComprobarSeguridadNEM(dtSeguridadUsuario.Select("NombreInterno='op" & Me.ActiveMdiChild.Name & "'")(0).Item("idCfgCampo"))
                                        Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='op" & Me.ActiveMdiChild.Name & "'")(0).Item(2).ToString
                                    Catch ex As Exception
                                        Me.ActivarBotonesMdi(True, False, False, False)
                                        Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='" & Me.ActiveMdiChild.ToString.Substring(0, Me.ActiveMdiChild.ToString.IndexOf(",")) & "'")(0).Item(2).ToString
                                    End Try
                                Else
                                    AbrirFormulario(i)
                                    Call Me.DesactivarBotonesMdi()
                                    Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='op" & NEGGeneral.DameNombres(Me.ActiveMdiChild.Name, 3) & "'")(0).Item(2).ToString
                                End If
                            Else
                                Me.ActivarBotonesMdi(True, False, False, False)
                                ' "EA" forms from this assembly are keyed by Name, and those from
                                ' other assemblies by full type name.
                                If Me.ActiveMdiChild.GetType.Namespace.ToUpper = My.Application.Info.AssemblyName.ToUpper Then
                                    Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='" & Me.ActiveMdiChild.Name & "'")(0).Item(2).ToString
                                Else
                                    Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='" & Me.ActiveMdiChild.GetType.FullName & "'")(0).Item(2).ToString
                                End If
                            End If
                        Case Else
                            Me.ActivarBotonesMdi(True, False, False, False)
                            Me.Text = titulo & " - " & dtSeguridadUsuario.Select("NombreInterno='" & Me.ActiveMdiChild.Name & "'")(0).Item(2).ToString
                    End Select
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ventanaActiva: " & Me.ActiveMdiChild.Name & "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FinalizarProcesos()
        Dim procesosActuales() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcesses()
        Try
            ' Ends this process by the id captured at load.
            Dim FinalizarProceso As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(IDPROCESO)
            FinalizarProceso.Kill()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "FinalizarProcesos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ' Crea el formulario de la operacion de negocio
    Protected Sub CrearEnsamblado(ByVal nombreCompletoEnsamblado As String, ByVal IDCampo As Integer)
        Dim NameDLL As String
        Dim dtx As New DataTable
        dtx.Columns.Add("IDPROCESO", GetType(Integer)) 'Creo una columna ya que hay formularios que por forma dinamica 
        'necesitan un datatable por parametro y la creo pq no tengo otra cosa para pasar
        dtx.Rows.Add(IDPROCESO)

        'Verifica, busca y si tiene permisos abre el formulario
        Me.NumFormularioAbrir = EstaAbierto(nombreCompletoEnsamblado)
        If Me.NumFormularioAbrir >= 0 Then
            Call AbrirFormulario(Me.NumFormularioAbrir)
        Else
            'Carga ensamblado
            Try
                Dim pp As Integer = InStr(nombreCompletoEnsamblado, ".")
                NameDLL = Strings.Left(nombreCompletoEnsamblado, pp - 1)
                Dim ens As Assembly = System.Reflection.Assembly.LoadFrom(My.Application.Info.DirectoryPath & "\DLLEXTERNAS\" & NameDLL & ".dll") 'La dll tiene el mismo nombre que el namespace
                Dim typ As Type = ens.GetType(nombreCompletoEnsamblado)
                Dim formu As Form
                'si es una ficha de operacion de negocio ejecutado por defecto
                Try
                    krBotonesMDI.Enabled = True
                    Call ActivarBotonesMdi(True, False, False, False)
                    formu = Activator.CreateInstance(typ, Me.idUsuario)
                Catch ex As MissingMethodException
                    Try
                        formu = Activator.CreateInstance(typ, dtx)
                    Catch ex2 As Exception
                        formu = Activator.CreateInstance(typ)
                    End Try

                Finally
                    NEGGeneral.AbrirVentana(formu, Me, 0)
                End Try

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cargar Ensamblado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Builds a table window from an "op" name and its assembly. For example "opClientes" with
    ''' NombreEnsamblado "PREx" loads type "PREx.Clientes" from PREx.dll. Ficha type 3 is created as
    ''' a plain form. A CargaTabla option uses the DLL's own class, which must derive from frmTabla.
    ''' Any other option uses the generic frmTabla.
    ''' </summary>
    Private Sub CrearEnsambladoTabla(ByVal nombreCompletoEnsamblado As String, ByVal IDCampo As Integer, ByVal pNombreEnsamblado As String)
        Try
            Dim NameDLL As String

            Dim NameClass As String = pNombreEnsamblado
            NameDLL = nombreCompletoEnsamblado.Substring(2, nombreCompletoEnsamblado.Length - 2)
            nombreCompletoEnsamblado = NameClass & "." & NameDLL

            'Verifica, busca y si tiene permisos abre el formulario
            Dim ens As Assembly = System.Reflection.Assembly.LoadFrom(My.Application.Info.DirectoryPath & "\DLLEXTERNAS\" & NameClass & ".dll") 'La dll tiene el mismo nombre que el namespace
            Dim typ As Type = ens.GetType(nombreCompletoEnsamblado)
            Dim formu As Form
            'si es una ficha de operacion de negocio ejecutado por defecto
            If dtSeguridadUsuario.Select("idCfgCampo=" & IDCampo)(0).Item("idCfgTipoFicha") = 3 Then
                Try
                    formu = Activator.CreateInstance(typ, Me.idUsuario)
                Catch ex As MissingMethodException
                    formu = Activator.CreateInstance(typ)
                Finally
                    NEGGeneral.AbrirVentana(formu, Me, 0)
                End Try
            ElseIf dtSeguridadUsuario.Select("idCfgCampo=" & IDCampo)(0).Item("CargaTabla") Then
                ' t is late-bound, so the property assignments below are resolved at run time on
                ' the loaded type.
                Dim t As Object = New Object
                Dim evento As EventInfo

                mi = typ.GetMethod("RefrescarGridDesdeFicha")

                evento = typ.GetEvent("Event_Ficha_Abierta")
                t = Activator.CreateInstance(typ)

                ' Captured here for the toolbar's New/Modify through Llamada_GC_DoubleClick_Tabla.
                mi2 = t.GetType.GetMethod("GC_DoubleClick")
                pInfo = t.GetType.GetProperty("estadoFicha")

                ' The cast makes the handlers attach through frmTabla's events; closing a record
                ' then restores rights, and opening one disables the toolbar.
                AddHandler CType(t, PREFormTablaAdvGrid.frmTabla).Event_Ficha_Cerrada, AddressOf MetodoFichaCerrada

                AddHandler CType(t, PREFormTablaAdvGrid.frmTabla).Event_Ficha_Abierta, AddressOf DesactivarBotonesMdi

                t.NombreForm = NameDLL
                Me.NombreForm = NameDLL
                t.idConsulta = TieneConsulta()
                ' The table is named after TablaTemporal before being handed to the form.
                dtSeguridadUsuario.TableName = Me.TablaTemporal
                t.DtSeguridad = dtSeguridadUsuario
                t.idUsuario = Me.idUsuario
                t.idCfgCampo = IDCampo
                t.RefrescarGrid()
                Me.NEGGeneral.AbrirVentana(t, Me, 0)

            Else
                Dim tabla As New PREFormTablaAdvGrid.frmTabla
                AddHandler tabla.Event_Ficha_Cerrada, AddressOf MetodoFichaCerrada
                AddHandler tabla.Event_Ficha_Abierta, AddressOf DesactivarBotonesMdi
                mi2 = tabla.GetType.GetMethod("GC_DoubleClick")
                pInfo = tabla.GetType.GetProperty("estadoFicha")
                Me.NombreForm = NameDLL
                tabla.idConsulta = TieneConsulta()
                tabla.Name = NameDLL
                ' Without a predefined query, the query dialog opens modally and its chosen id is
                ' used.
                If tabla.idConsulta < 0 Then
                    Dim consultas As New PREGestionConsultasAdvGrid.PREConsultasAdvGrid(tabla.Name, False, Me.idUsuario, Me.TablaTemporal, tabla.GC, 0)
                    consultas.ShowDialog()
                    tabla.idConsulta = consultas.idConsultaTMP
                End If
                tabla.NombreForm = Me.NombreForm
                dtSeguridadUsuario.TableName = Me.TablaTemporal
                tabla.DtSeguridad = dtSeguridadUsuario
                tabla.idUsuario = Me.idUsuario
                tabla.idCfgCampo = IDCampo
                tabla.Name = Me.NombreForm
                tabla.Text = Me.NombreForm
                tabla.RefrescarGrid()
                ' Ficha types 0, 1, 2 and 99 map to SIMPLE, NORMAL, FINANCIERO and NORMALADVGRID.
                ' Any other value leaves tipoFormulario as frmTabla sets it, and the toolbar's
                ' Select then matches none of its cases.
                Select Case CInt(dtSeguridadUsuario.Select("idCfgCampo=" & IDCampo)(0).Item("idCfgTipoFicha"))
                    Case 0
                        tabla.tipoFormulario = "SIMPLE"
                    Case 1
                        tabla.tipoFormulario = "NORMAL"
                    Case 2
                        tabla.tipoFormulario = "FINANCIERO"
                    Case 99
                        tabla.tipoFormulario = "NORMALADVGRID"
                End Select
                Me.NEGGeneral.AbrirVentana(tabla, Me, 0)
            End If
            ' NombreForm now holds the name without "op", so the key rebuilds the original option,
            ' e.g. "opClientes".
            ComprobarSeguridadNEM(dtSeguridadUsuario.Select("NombreInterno='op" & Me.NombreForm & "'")(0).Item("idCfgCampo"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearEnsambladoTabla", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Crea el formulario de la operacion de negocio
    Private Sub CrearEnsambladoEAExterna(ByVal nombreCompletoEnsamblado As String, ByVal IDCampo As Integer)
        Dim NameDLL As String

        Try
            Dim pp As Integer = InStr(nombreCompletoEnsamblado, ".")
            NameDLL = Strings.Left(nombreCompletoEnsamblado, pp - 1)
            Dim ens As Assembly = System.Reflection.Assembly.LoadFrom(My.Application.Info.DirectoryPath & "\DLLEXTERNAS\" & NameDLL & ".dll") 'La dll tiene el mismo nombre que el namespace
            Dim typ As Type = ens.GetType(nombreCompletoEnsamblado)
            Dim formu As PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid
            'necesita: idcfgcampo (buscar ventanatabla), idusuario, namespace y DtSeguridad
            Try
                formu = CType(Activator.CreateInstance(typ), PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid)
                formu.NombreForm = Me.NombreForm
                formu.idUsuario = Me.idUsuario
                formu.idCfgCampo = IDCampo
                Call Me.ActivarBotonesMdi(True, False, False, False)
                NEGGeneral.AbrirVentana(formu, Me, 0)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Crear Formulario Ejecutar Accion Externa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Ensamblado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Handler of Event_Ficha_Cerrada. It reapplies the table's rights, then brings the table form
    ''' forward by the name in column 1 without its two-character prefix, e.g. "opClientes" gives
    ''' "Clientes".
    ''' </summary>
    Protected Sub MetodoFichaCerrada(ByVal pidCfgCampo As Integer)
        Try
            ComprobarSeguridadNEM(pidCfgCampo)
            Application.OpenForms.Item(dtSeguridadUsuario.Select("idCfgCampo= " & pidCfgCampo)(0).Item(1).ToString.Substring(2)).BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MetodoFichaCerrada", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    'Muestra las ventanas de entidad abiertas
    Private Sub menuVentanasAbiertas()
        Try
            Dim i As ToolStripItem
            ' Only items whose AccessibleName was set by itemVisible are touched. Their Tag holds
            ' the idCfgCampo text, and its conversion to Boolean sets visibility.
            For Each i In CMVentana.Items
                If Not IsNothing(i.AccessibleName) Then
                    i.Visible = i.Tag
                End If
            Next
            ' The menu opens just below the mouse pointer.
            CMVentana.Show(MousePosition.X, MousePosition.Y + 4)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Restaurar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub itemVisible(ByVal pCfgCampo As Integer, ByVal pvisible As Boolean)
        Dim dsi As ToolStripMenuItem
        Try
            For Each dsi In CMVentana.Items
                ' The first item whose Tag equals the id is changed, and its state is stored in
                ' AccessibleName so that menuVentanasAbiertas reapplies it.
                If dsi.Tag = pCfgCampo Then
                    dsi.Visible = pvisible
                    dsi.AccessibleName = pvisible.ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "itemVisible", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Name holds the NombreInterno, Tag the idCfgCampo and Text the caption; CMVentana_ItemClicked
    ''' passes these three back to NavBarLinkItem. No check is made for duplicates, but
    ''' NavBarLinkItem only adds an item when it creates a form.
    ''' </summary>
    Private Sub itemAdd(ByVal pItem As String, ByVal pidCfgCampo As String, ByVal pNombEx As String)
        Dim miduMenu As New ToolStripMenuItem
        Dim nvoItem As String
        nvoItem = pItem
        Try
            miduMenu.Text = pNombEx
            miduMenu.Name = nvoItem
            miduMenu.Tag = pidCfgCampo
            CMVentana.Items.Add(miduMenu)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "itemAdd", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub itemRemove(ByVal pCfgCampo As Integer)
        Try
            'miramos si se encuentra en el contextmenustrip por el textode la ventana
            If Not IsNothing(CMVentana.Items(ActiveMdiChild.ToString.Substring(0, ActiveMdiChild.ToString.IndexOf(",")))) Then
                CMVentana.Items.Remove(CMVentana.Items(ActiveMdiChild.ToString.Substring(0, ActiveMdiChild.ToString.IndexOf(","))))
            ElseIf IsNothing(CMVentana.Items(ActiveMdiChild.Name)) Then
                CMVentana.Items.Remove(CMVentana.Items("op" & ActiveMdiChild.Name))
            Else
                CMVentana.Items.Remove(CMVentana.Items("op" & ActiveMdiChild.Name))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "itemRemove1", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub CMVentana_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMVentana.ItemClicked
        Try
            ' Choosing an open window replays its menu option, so NavBarLinkItem finds the form
            ' open and brings it forward.
            NavBarLinkItem(e.ClickedItem.Tag, e.ClickedItem.Name, e.ClickedItem.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMVentana_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
