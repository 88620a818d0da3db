Imports DATConSQLServer
Imports NEGGeneral.General
Imports ComponentFactory.Krypton.Toolkit
Imports System.Windows.Forms
Imports System.Data
Imports CLPTextBox
Imports CLPComboBox
Imports CLPCheckBox
Imports System.IO
Imports CLPDateTimePicker
''' <summary>
''' Helpers for the generic record screens: menu and tab button bars built from the user's security
''' table, binding and filling of form controls, UPDATE statements assembled from control values,
''' official-number counters and connection details. Every method works through the three fields
''' below. A DataView, control or SQL text passed from one method to another is reused as is, not
''' copied.
''' </summary>
Public Class General

#Region "      Propiedades     "
    Dim Conexion As New ConexionSQLSERVER
    ''' <summary>
    ''' Used for DameNombres lookups by form name and kind, and for NombreFormActual, which is
    ''' appended to error captions.
    ''' </summary>
    Dim negocioGen As New NEGGeneral.General
    ''' <summary>
    ''' Scratch SQL text written by many methods. Its value only matters right after the method that
    ''' set it, because the next method overwrites it.
    ''' </summary>
    Dim CadenaSQL As String
#End Region
#Region "  Grid      "


    ''' <summary>
    ''' Fills the grid with the children of the menu entry named opcionMenu &amp; "_T_General" in
    ''' the user's security table. First the entry's idCfgCampo is found in memory. Then the server
    ''' is queried for rows whose parent is that id, whose idCfgTipoCampo is 11 or 4 and whose Ver
    ''' is 1, ordered by Orden. For example, opcionMenu "017" looks for NombreInterno
    ''' '017_T_General'.
    ''' </summary>
    Public Sub CargarGridBTN(ByVal Grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal nomForm As String, ByVal opcionMenu As String, ByVal dtTablaTempSegUsuario As DataTable)
        Dim rowFiltradas As New DataView
        Dim pos As Integer
        Dim nombreExterno As String
        Try
            Grid.Columns(0).Caption = negocioGen.DameNombres(nomForm, 5)
            ' DefaultView belongs to the DataTable, so this RowFilter stays on
            ' dtTablaTempSegUsuario.DefaultView after the method returns. Other code that reads
            ' that view sees only the matching row.
            rowFiltradas = dtTablaTempSegUsuario.DefaultView
            rowFiltradas.RowFilter = "NombreInterno='" & opcionMenu & "_T_General'"
            ' If no row matches, Item(0) throws. The catch shows the message and leaves the grid's
            ' data source as it was.
            pos = rowFiltradas.Item(0)("idCfgCampo")
            nombreExterno = rowFiltradas.Item(0)("NombreExterno").ToString
            ' The FROM clause is the in-memory table's TableName, so a server table with that
            ' exact name must exist. The filter runs on the server, not on the rows already
            ' loaded.
            CadenaSQL = "SELECT   NombreInterno,  NombreExterno,   idCfgCampo ,  idCfgTipoCampo FROM " & dtTablaTempSegUsuario.TableName & "  WHERE idCfgCampoPadre=" & pos & " AND " & " (idCfgTipoCampo=11 OR " & " idCfgTipoCampo=4) AND " & " Ver=1  ORDER BY Orden ASC"
            Grid.DataSource = EjecutarSelect(CadenaSQL)
            ' Given the SELECT order, columns 0, 2 and 3 are NombreInterno, idCfgCampo and
            ' idCfgTipoCampo. Hiding them leaves only NombreExterno on screen.
            Grid.Splits(0).DisplayColumns(0).Visible = False
            Grid.Splits(0).DisplayColumns(2).Visible = False
            Grid.Splits(0).DisplayColumns(3).Visible = False
            Grid.Splits(0).HeadingStyle.BackColor = System.Drawing.Color.Orange
            Grid.Splits(0).HeadingStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            Grid.Splits(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            Grid.Splits(0).CaptionHeight = 23
            ' The visible column's header is the parent entry's NombreExterno in upper case, not a
            ' child's name.
            Grid.Columns("NombreExterno").Caption = nombreExterno.ToUpper
            Grid.VScrollBar.Style = C1.Win.C1TrueDBGrid.ScrollBarStyleEnum.Automatic

            Grid.VScrollBar.Width = 1
        Catch ex As Exception
            ' Errors are only shown. Callers never get an exception from this method.
            MsgBox(ex.Message, MsgBoxStyle.Information, "CargarGridBTN " & negocioGen.NombreFormActual)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a toolbar-style button group captioned with DameNombres(nomForm, 5), holding one item
    ''' per child option of opcionMenu &amp; "_T_General". Each item shows NombreExterno and carries
    ''' NombreInterno in its Tag. If the parent entry is missing, the catch runs and the group is
    ''' returned with its caption but no items.
    ''' </summary>
    Public Function CrearTab(ByVal nomForm As String, ByVal opcionMenu As String, ByVal dtSegUsuario As DataTable) As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim gTab As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim rowFiltradas As New DataView
        Dim rowFiltradasMetadata As New DataView
        Dim posTab As Integer
        Dim i As Integer
        Dim NomFormario As String = opcionMenu
        Try
            gTab = New Janus.Windows.ButtonBar.ButtonBarGroup(negocioGen.DameNombres(nomForm, 5))
            With gTab
                .FormatStyle.BackColor = System.Drawing.Color.Bisque
                .FormatStyle.BackColorGradient = System.Drawing.Color.SeaShell
                .View = Janus.Windows.ButtonBar.ButtonBarView.ToolBar
                .FormatStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                ' The group's key is its caption, so the group can be found by the same text it
                ' shows.
                .Key = .Text
            End With
            rowFiltradas = dtSegUsuario.DefaultView
            rowFiltradas.RowFilter = "NombreInterno='" & NomFormario & "_T_General'"
            rowFiltradas.Sort = "Orden ASC"
            ' The parent is found with a filter and sort on the shared DefaultView. The first row
            ' after sorting by Orden supplies posTab.
            posTab = rowFiltradas.Item(0)("idCfgCampo")
            rowFiltradas.RowFilter = ""
            rowFiltradas = dtSegUsuario.DefaultView
            ' rowFiltradas and rowFiltradasMetadata both point to the same DefaultView object. So
            ' the filter set on the next line is also the one the loop below iterates: the
            ' children of posTab at Nivel 3, with idCfgTipoCampo 4 and Ver 1, still sorted by
            ' Orden.
            rowFiltradasMetadata = dtSegUsuario.DefaultView
            rowFiltradasMetadata.RowFilter = "idCfgCampoPadre=" & posTab & " AND Nivel=3 AND idCfgTipoCampo=4 AND Ver=1"

            ' Items.Add appends to a group that starts empty, so index i of the view matches index
            ' i of Items.
            For i = 0 To rowFiltradas.Count - 1
                With gTab
                    .Items.Add(rowFiltradas.Item(i)("NombreExterno").ToString)
                    .Items.Item(i).Tag = rowFiltradas.Item(i)("NombreInterno")
                    .Items(i).FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    ' The icon is read from RECURSOS\IMG\gear.ico under the application folder
                    ' once per item. If the file is missing, the exception ends the loop, and the
                    ' items already added stay in the group.
                    .Items(i).Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "\RECURSOS\IMG\gear.ico")

                End With
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Crear Tab: " & negocioGen.NombreFormActual)
        End Try
        Return gTab

    End Function

    ''' <summary>
    ''' Builds a group captioned "TIPOS" from an arbitrary query run with tipoConsulta.Datatable and
    ''' tipoAcceso.Forms. The result must have a "value" column, used as item text, and a "name"
    ''' column, used as both Tag and Key. Errors are shown and the group built so far is returned.
    ''' </summary>
    Public Function CrearTab(ByVal cadenaSQL As String) As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim gTab As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim dt As DataTable
        Dim i As Integer
        Try
            gTab = New Janus.Windows.ButtonBar.ButtonBarGroup("TIPOS")
            With gTab
                .FormatStyle.BackColor = System.Drawing.Color.Bisque
                .FormatStyle.BackColorGradient = System.Drawing.Color.SeaShell
                .View = Janus.Windows.ButtonBar.ButtonBarView.ToolBar
                .FormatStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                .Key = .Text

            End With
            dt = Conexion.CargarDataTable(cadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms)
            For i = 0 To dt.Rows.Count - 1
                With gTab
                    .Items.Add(dt.Rows(i).Item("value").ToString)
                    .Items.Item(i).Tag = dt.Rows(i).Item("name")
                    ' Setting Key lets callers look items up by the "name" value instead of by
                    ' position.
                    .Items.Item(i).Key = dt.Rows(i).Item("name").ToString
                    .Items(i).FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    .Items(i).Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "\RECURSOS\IMG\gear.ico")
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Crear Tab: " & negocioGen.NombreFormActual)
        End Try
        Return gTab
    End Function

#End Region

#Region " Ficha  "


    ''' <summary>
    ''' Rebinds the controls on the tab page whose Key equals tablarel to dtFicha. Each control's
    ''' Tag is used as a column index, and the binding uses that column's Caption as the data
    ''' member. A Caption equals the ColumnName unless it has been changed. Tag -1 leaves a control
    ''' unbound. Combo boxes also get their list reloaded.
    ''' </summary>
    Public Sub EditarRelacion(ByVal tabFicha As Janus.Windows.UI.Tab.UITab, ByVal dtFicha As DataTable, _
                                 ByVal gridFicha As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal tablarel As String)
        Dim pos As Integer
        Dim idTipCampo As Integer
        Dim ctl As Object
        Dim myNegocio As NEGGeneral.General
        Dim Tabla As String
        Try
            If Not IsDBNull(tablarel) Then
                For pos = 0 To tabFicha.TabPages.Count - 1
                    If tabFicha.TabPages(pos).Key = tablarel Then 'BUsco la pestaña donde se encuentra el registro marcado
                        For Each ctl In tabFicha.TabPages(pos).Controls 'filtro el tipo de control 
                            If TypeOf (ctl) Is TextBox Then 'Si es una caja de Texto
                                ' Tag is converted to Integer here, so every text box on the page
                                ' needs a numeric Tag, or the conversion throws and the catch ends
                                ' the whole rebinding.
                                idTipCampo = ctl.Tag
                                If idTipCampo <> -1 Then
                                    ctl.DataBindings.Clear()
                                    ctl.DataBindings.Add("Text", dtFicha, dtFicha.Columns(idTipCampo).Caption)
                                    ' DataColumn.MaxLength is -1 when no limit is defined. In that
                                    ' case the box keeps its own MaxLength.
                                    If dtFicha.Columns(idTipCampo).MaxLength <> -1 Then
                                        ctl.MaxLength = dtFicha.Columns(idTipCampo).MaxLength
                                    End If
                                End If

                            End If

                            If TypeOf (ctl) Is System.Windows.Forms.DateTimePicker Then
                                idTipCampo = ctl.Tag
                                If idTipCampo <> -1 Then
                                    ctl.DataBindings.Clear()
                                    ctl.DataBindings.Add("Text", dtFicha, dtFicha.Columns(idTipCampo).Caption)
                                End If

                            End If

                            If TypeOf (ctl) Is CheckBoxEx Then
                                idTipCampo = ctl.Tag
                                If idTipCampo <> -1 Then
                                    ctl.DataBindings.Clear()
                                    ctl.DataBindings.Add("Checked", dtFicha, dtFicha.Columns(idTipCampo).Caption)
                                End If

                            End If

                            If TypeOf (ctl) Is ComboBox Then
                                myNegocio = New NEGGeneral.General
                                idTipCampo = ctl.Tag
                                ' The related table is the column name without its first two
                                ' characters. For example, column "idTipBanco" gives "TipBanco".
                                ' The list then comes from CargarCombo with value member
                                ' "idTipBanco" and display member "desTipBanco", and the box's
                                ' Text is bound to dtFicha's "desTipBanco" column, so that column
                                ' must exist.
                                Tabla = Mid(dtFicha.Columns(idTipCampo).ToString, 3)
                                CargarCombo(Tabla, "id" & Tabla, "des" & Tabla.ToString, ctl, tipoConsulta.FormCombo, tipoAcceso.Forms)
                                ctl.DataBindings.Clear()
                                ctl.DataBindings.Add("Text", dtFicha, dtFicha.Columns("des" & Tabla).Caption)

                            End If
                        Next
                    End If
                Next
            End If

        Catch ex As Exception
            ' Errors are shown with an error icon and not rethrown, so a failure part-way leaves
            ' earlier controls already rebound.
            MessageBox.Show(ex.Message, "Editar relación", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Es la función Editar relación para las fichas personalizadas
    Public Sub EditarRelacion(ByVal tabFicha As Control, ByVal dtFicha As DataTable, _
                            ByVal gridFicha As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal tablarel As String, ByVal nombreEntidadBuscar As String, Optional esFichaEstandar As Boolean = True)
        Dim pos As Integer
        Dim idTipCampo As Integer
        Dim ctl As Object

        ' Unlike the first overload, this one copies values once instead of binding. Only
        ' TextBoxEx controls whose CbBuscarEntidad equals nombreEntidadBuscar are filled. Each
        ' takes the value of the grid's current row at column CbBuscarPosicion. The container can
        ' be a UITab, whose page keyed tablarel is searched, a SplitContainer (Panel1 when
        ' esFichaEstandar, otherwise Panel2) or a GroupBox. Any other container is left untouched.
        Try
            If Not IsDBNull(tablarel) Then
                If TypeOf (tabFicha) Is Janus.Windows.UI.Tab.UITab Then
                    For pos = 0 To DirectCast(tabFicha, Janus.Windows.UI.Tab.UITab).TabPages.Count - 1
                        If DirectCast(tabFicha, Janus.Windows.UI.Tab.UITab).TabPages(pos).Key = tablarel Then 'BUsco la pestaña donde se encuentra el registro marcado
                            For Each ctl In DirectCast(tabFicha, Janus.Windows.UI.Tab.UITab).TabPages(pos).Controls 'filtro el tipo de control 
                                If TypeOf (ctl) Is CLPTextBox.TextBoxEx Then 'Si es una caja de Texto
                                    idTipCampo = ctl.CbBuscarPosicion
                                    ' Not applies to the comparison, so this reads as "position is
                                    ' not -1 and the entity matches". And evaluates both sides.
                                    If Not idTipCampo = -1 And ctl.CbBuscarEntidad = nombreEntidadBuscar Then
                                        ' A DBNull cell leaves the box's previous text in place
                                        ' instead of clearing it.
                                        If gridFicha.Columns(idTipCampo).Value IsNot DBNull.Value Then ctl.text = gridFicha.Columns(idTipCampo).Value
                                        If dtFicha.Columns(idTipCampo).MaxLength <> -1 Then
                                            ctl.MaxLength = dtFicha.Columns(idTipCampo).MaxLength
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next
                ElseIf TypeOf (tabFicha) Is SplitContainer Then
                    ' Standard records keep their search boxes in Panel1. The other layout uses
                    ' Panel2. The filling rules in both branches are the same.
                    If esFichaEstandar Then
                        For Each ctl In DirectCast(tabFicha, SplitContainer).Panel1.Controls
                            If TypeOf (ctl) Is CLPTextBox.TextBoxEx Then 'Si es una caja de Texto
                                idTipCampo = ctl.CbBuscarPosicion
                                If Not idTipCampo = -1 And ctl.CbBuscarEntidad = nombreEntidadBuscar Then
                                    If gridFicha.Columns(idTipCampo).Value IsNot DBNull.Value Then ctl.text = gridFicha.Columns(idTipCampo).Value
                                    If dtFicha.Columns(idTipCampo).MaxLength <> -1 Then
                                        ctl.MaxLength = dtFicha.Columns(idTipCampo).MaxLength
                                    End If
                                End If

                            End If
                        Next
                    Else
                        For Each ctl In DirectCast(tabFicha, SplitContainer).Panel2.Controls
                            If TypeOf (ctl) Is CLPTextBox.TextBoxEx Then 'Si es una caja de Texto
                                idTipCampo = ctl.CbBuscarPosicion
                                If Not idTipCampo = -1 And ctl.CbBuscarEntidad = nombreEntidadBuscar Then
                                    If gridFicha.Columns(idTipCampo).Value IsNot DBNull.Value Then ctl.text = gridFicha.Columns(idTipCampo).Value
                                    If dtFicha.Columns(idTipCampo).MaxLength <> -1 Then
                                        ctl.MaxLength = dtFicha.Columns(idTipCampo).MaxLength
                                    End If
                                End If

                            End If
                        Next
                    End If
                ElseIf TypeOf (tabFicha) Is GroupBox Then
                    For Each ctl In DirectCast(tabFicha, GroupBox).Controls
                        If TypeOf (ctl) Is CLPTextBox.TextBoxEx Then 'Si es una caja de Texto
                            idTipCampo = ctl.CbBuscarPosicion
                            If Not idTipCampo = -1 And ctl.CbBuscarEntidad = nombreEntidadBuscar Then
                                If gridFicha.Columns(idTipCampo).Value IsNot DBNull.Value Then ctl.text = gridFicha.Columns(idTipCampo).Value
                                If dtFicha.Columns(idTipCampo).MaxLength <> -1 Then
                                    ctl.MaxLength = dtFicha.Columns(idTipCampo).MaxLength
                                End If
                            End If
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Editar relación", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Prepares the tab page keyed tablarel for viewing or editing, then shows or hides the tab
    ''' according to whether dataTable has rows. A page whose Tag is "-1" is skipped completely. An
    ''' empty tablarel skips the control loop but still goes through the visibility logic.
    ''' </summary>
    Public Sub TabVisible(ByVal tab As Janus.Windows.UI.Tab.UITab, ByVal dataTable As DataTable, ByVal gridFichas As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal tablarel As String, _
                           ByVal soloLectura As Boolean, ByVal borrarCajas As Boolean)
        Dim pos As Integer
        Dim tablaNN As String

        tablaNN = ""
        If CStr(tab.TabPages(tablarel).Tag) <> "-1" Then ' Si no es una ventana interna continuo
            If tablarel <> "" Then 'Si no es una tabla padre
                ' In read-only mode every button and data control on the page is disabled, then
                ' rebound. Text, combo and date controls bind to gridFichas.DataSource. Check
                ' boxes bind to dataTable.
                If soloLectura Then 'Si es solo lectura pongo todos los controles de la pestaña que no se habilitan
                    Dim ctl As Control
                    For Each ctl In tab.TabPages(tablarel).Controls
                        If TypeOf (ctl) Is KryptonButton Then
                            DirectCast(ctl, KryptonButton).Enabled = False
                        End If

                        If TypeOf (ctl) Is TextBox Then
                            pos = ctl.Tag
                            DirectCast(ctl, TextBoxEx).Enabled = False
                            DirectCast(ctl, TextBoxEx).DataBindings.Clear()
                            ' The data member is the Caption of dataTable's column at the Tag
                            ' index. The binding source is the grid's DataSource, so both must
                            ' expose a column with that name.
                            DirectCast(ctl, TextBoxEx).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns(pos).Caption)
                        End If

                        If TypeOf (ctl) Is Button Then
                            ctl.Enabled = False
                        End If

                        If TypeOf (ctl) Is ComboBox Then
                            pos = ctl.Tag
                            ' Same naming rule as in EditarRelacion. Column "idX" at the Tag index
                            ' means the combo shows dataTable's "desX" column.
                            tablaNN = Mid(dataTable.Columns(pos).ToString, 3)
                            DirectCast(ctl, ComboBoxEx).Enabled = False
                            DirectCast(ctl, ComboBoxEx).DataBindings.Clear()
                            DirectCast(ctl, ComboBoxEx).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns("des" & tablaNN).Caption)
                        End If
                        If TypeOf (ctl) Is DateTimePicker Then
                            pos = ctl.Tag
                            DirectCast(ctl, DateTimePicker).Enabled = False
                            DirectCast(ctl, DateTimePicker).DataBindings.Clear()
                            DirectCast(ctl, DateTimePicker).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns(pos).Caption)
                        End If

                        If TypeOf (ctl) Is CheckBoxEx Then
                            pos = ctl.Tag
                            DirectCast(ctl, CheckBoxEx).Enabled = False
                            DirectCast(ctl, CheckBoxEx).DataBindings.Clear()
                            ' Check boxes bind to dataTable itself. Unless gridFichas.DataSource
                            ' is that same table, their current position is tracked apart from the
                            ' controls bound to the grid source.
                            DirectCast(ctl, CheckBoxEx).DataBindings.Add("Checked", dataTable, dataTable.Columns(pos).Caption)
                        End If

                    Next
                ElseIf Not soloLectura Then 'Sino se habilitan

                    Dim ctl As Control

                    For Each ctl In tab.TabPages(tablarel).Controls
                        If TypeOf (ctl) Is KryptonButton Then
                            DirectCast(ctl, KryptonButton).Enabled = True
                        End If

                        If TypeOf (ctl) Is TextBox Then
                            pos = ctl.Tag
                            DirectCast(ctl, TextBoxEx).Enabled = True
                            DirectCast(ctl, TextBoxEx).DataBindings.Clear()

                            DirectCast(ctl, TextBoxEx).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns(pos).Caption)
                            ' borrarCajas is used when starting a new entry. After binding, text
                            ' boxes and combos are blanked and date pickers are set to today at
                            ' midnight (Now.Date).
                            If borrarCajas Then
                                DirectCast(ctl, TextBoxEx).Text = ""
                            End If
                        End If

                        If TypeOf (ctl) Is Button Then
                            ctl.Enabled = True
                        End If

                        If TypeOf (ctl) Is ComboBox Then
                            pos = ctl.Tag 'campo padre ( o que se modifica)
                            tablaNN = Mid(dataTable.Columns(pos).ToString, 3)
                            DirectCast(ctl, ComboBoxEx).Enabled = True
                            DirectCast(ctl, ComboBoxEx).DataBindings.Clear()
                            DirectCast(ctl, ComboBoxEx).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns("des" & tablaNN).Caption)
                            If borrarCajas Then
                                DirectCast(ctl, ComboBoxEx).Text = ""
                            End If

                            'columna donde haga join(idtabla)
                        End If
                        If TypeOf (ctl) Is DateTimePicker Then
                            pos = ctl.Tag 'campo padre ( o que se modifica)
                            DirectCast(ctl, DateTimePicker).Enabled = True
                            DirectCast(ctl, DateTimePicker).DataBindings.Clear()
                            DirectCast(ctl, DateTimePicker).DataBindings.Add("Text", gridFichas.DataSource, dataTable.Columns(pos).Caption)
                            If borrarCajas Then
                                DirectCast(ctl, DateTimePicker).Value = Now.Date
                            End If
                        End If
                        If TypeOf (ctl) Is CheckBoxEx Then
                            pos = ctl.Tag 'campo padre ( o que se modifica)
                            DirectCast(ctl, CheckBoxEx).Enabled = True
                            DirectCast(ctl, CheckBoxEx).DataBindings.Clear()
                            DirectCast(ctl, CheckBoxEx).DataBindings.Add("Checked", dataTable, dataTable.Columns(pos).Caption)
                        End If

                    Next
                End If
            End If
            ' prueba holds the tab's visibility before any change. The two branches below only
            ' change it when it disagrees with whether dataTable has rows.
            Dim prueba As Boolean = tab.Visible = True
            If prueba = False Then
                ' A Nothing table leaves a hidden tab hidden. The else branch also tolerates
                ' Nothing, so a visible tab stays visible.
                If dataTable Is Nothing Then Exit Sub

                If (dataTable.Rows.Count <> 0) Then
                    ' With four arguments only the first EditarRelacion overload applies. A tab
                    ' that becomes visible therefore gets its controls rebound to dataTable first.
                    EditarRelacion(tab, dataTable, gridFichas, tablarel)
                    tab.Visible = True
                    tab.TabPages(tablarel).TabVisible = True
                End If

            ElseIf prueba = True Then
                If (dataTable IsNot Nothing) AndAlso dataTable.Rows.Count = 0 Then tab.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the combo's list, then selects the description for id. The list query always uses
    ''' tipoConsulta.FormCombo; tipConsulta only applies to the lookup. The lookup table is
    ''' valueMember without its first two characters. For example, valueMember "idTipIva" with id 3
    ''' gives "Select desTipIva From TipIva Where idTipIva=3". If no row is found, Rows(0) throws;
    ''' the message is shown and the exception is rethrown to the caller.
    ''' </summary>
    Function CargarCombo(ByVal strSQL As String, ByVal valueMember As String, ByVal displayMember As String, _
                           ByVal id As Integer, ByVal combobox As ComboBoxEx, Optional ByVal tipConsulta As tipoConsulta = tipoConsulta.Form, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As ComboBoxEx

        Try
            combobox.DisplayMember = displayMember
            combobox.ValueMember = valueMember
            combobox.DataSource = Conexion.CargarDataTable(strSQL, ConexionSQLSERVER.tipoConsulta.FormCombo, tipAcceso)
            combobox.Text = Conexion.CargarDataTable("Select " & displayMember & " From " & Mid(valueMember, 3) & " Where " & valueMember & "=" & id & "", tipConsulta, tipAcceso).Rows(0)(0).ToString

            Return combobox
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' List-only variant: nothing is selected. Here tipConsulta, which defaults to Datatable, is
    ''' used for the list query itself. EditarRelacion passes a table name as strSQL together with
    ''' FormCombo.
    ''' </summary>
    Private Function CargarCombo(ByVal strSQL As String, ByVal valueMember As String, ByVal displayMember As String, _
                        ByVal combobox As ComboBoxEx, Optional ByVal tipConsulta As tipoConsulta = tipoConsulta.Datatable, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As ComboBoxEx

        Try
            combobox.DisplayMember = displayMember
            combobox.ValueMember = valueMember
            combobox.DataSource = Conexion.CargarDataTable(strSQL, tipConsulta, tipAcceso)
            Return combobox
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Builds one UPDATE for table TablaACargar from the controls on the tab page with that key. A
    ''' control takes part when the part of its name before the first "_" equals NombreControl,
    ''' ignoring case. Combo names first have "cmb" replaced by "txt", and check box names "chk" by
    ''' "txt". Each match appends a "column=value ," fragment produced by RellenarAdodc.
    ''' </summary>
    Public Sub GrabarDatos(ByVal IdDatos As Long, ByVal NombreControl As String, _
                          ByVal rsdatos As DataTable, ByVal TablaACargar As String, ByVal CampoPadre As String, ByVal tabFicha As Janus.Windows.UI.Tab.UITab, ByVal nombreForm As String)
        Dim Campo As String
        Dim TamCampo As Integer
        Dim Ctl As New Object
        Dim Q_Datos As String = "UPDATE " & TablaACargar & " SET "
        Dim combo As String
        For Each Ctl In tabFicha.TabPages(TablaACargar).Controls
            Campo = Ctl.Name
            If TypeOf (Ctl) Is CLPTextBox.TextBoxEx Then
                Ctl.validar()
                If Ctl.validar = False Then
                    ' Campo becomes the suffix from the first "_" onward. For "txtCliente_Nombre"
                    ' (17 characters), Campo is "_Nombre" (7), and Left(name, 17 - 7) gives
                    ' "txtCliente", which is compared with NombreControl. A name without "_" makes
                    ' IndexOf return -1 and Substring throw.
                    Campo = Campo.Substring(Campo.IndexOf("_"), Campo.Length - Campo.IndexOf("_"))

                    TamCampo = Campo.Length
                    If UCase(Left(Ctl.Name, Ctl.Name.Length - TamCampo)) = UCase(NombreControl) Then
                        ' RellenarAdodc is called once for the comparison and again for the text
                        ' that is appended, so each control's fragment is built twice.
                        If RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            Q_Datos += RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                Else
                    Throw New Exception()
                End If

            ElseIf TypeOf (Ctl) Is CLPComboBox.ComboBoxEx Then
                Campo = Campo.Substring(Campo.IndexOf("_"), Campo.Length - Campo.IndexOf("_"))
                TamCampo = Campo.Length
                combo = Ctl.Name
                If UCase(Left(Replace(combo, "cmb", "txt", 1, 1), Ctl.Name.Length - TamCampo)) = UCase(NombreControl) Then
                    If RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                        Q_Datos += RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos)
                    End If
                End If
            ElseIf TypeOf (Ctl) Is DateTimePicker Then
                Campo = Campo.Substring(Campo.IndexOf("_"), Campo.Length - Campo.IndexOf("_"))
                TamCampo = Campo.Length
                If UCase(Left((Ctl.Name), Ctl.Name.Length - TamCampo)) = UCase(NombreControl) Then
                    If RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                        Q_Datos += RellenarAdodc(rsdatos, Ctl, nombreForm.ToString, TablaACargar, CampoPadre, IdDatos)
                    End If
                End If
            ElseIf TypeOf (Ctl) Is CheckBoxEx Then
                Campo = Campo.Substring(Campo.IndexOf("_"), Campo.Length - Campo.IndexOf("_"))
                TamCampo = Campo.Length
                If UCase(Left(Replace(Ctl.name, "chk", "txt", 1, 1), Ctl.Name.Length - TamCampo)) = UCase(NombreControl) Then
                    If RellenarAdodc(rsdatos, Ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                        Q_Datos += RellenarAdodc(rsdatos, Ctl, nombreForm.ToString, TablaACargar, CampoPadre, IdDatos)
                    End If
                End If
            End If

        Next
        ' Dropping the last character removes the trailing comma of the last fragment. If no
        ' control matched, only the trailing space after SET is removed and the statement has no
        ' assignments.
        Q_Datos = Left(Q_Datos, Q_Datos.Length - 1)
        ' The key column is taken from the Caption of rsdatos column 0, so the table's first
        ' column must be its id.
        Q_Datos = Q_Datos + " WHERE " & rsdatos.Columns(0).Caption.ToString & " = " & IdDatos

        ' There is no Try in this overload, so errors from validation, fragment building or
        ' execution reach the caller.
        Conexion.EjecutarSQL(Q_Datos, tipoAcceso.Forms)

    End Sub

    ''' <summary>
    ''' Same idea for a header laid out in a SplitContainer: controls are read from Panel1 only. All
    ''' rows of TablaACargar are loaded so RellenarAdodc can read each column's .NET type and name
    ''' by Tag index.
    ''' </summary>
    Public Sub GrabarDatos(ByVal IdDatos As Long, ByVal NombreControl As String, _
                          ByVal TablaACargar As String, ByVal CampoPadre As String, ByVal splitCabecera As SplitContainer, ByVal nombreForm As String)
        Dim ctl As New Object
        Dim combo As String
        Dim dtRs As New DataTable
        Dim fecha As DateTime
        Dim Q_Datos As String
        Try
            dtRs = Conexion.CargarDataTable("Select * From " & TablaACargar & " ", tipoConsulta.Datatable, tipoAcceso.Forms)
            Q_Datos = "UPDATE " & TablaACargar & " SET "
            For Each ctl In splitCabecera.Panel1.Controls
                If TypeOf (ctl) Is TextBoxEx Then
                    ' A text box or check box takes part only when its Tag is not empty and its
                    ' name is NombreControl & "_" & Tag. For "txtFicha_3" with Tag "3", Left(name,
                    ' 10 - 2) gives "txtFicha".
                    If DirectCast(ctl, TextBoxEx).Tag.ToString <> "" Then
                        ' The result of Validar is not used in this overload, so the value is
                        ' written whether or not it validates.
                        ctl.Validar()
                        If UCase(Left(ctl.Name, ctl.Name.Length - (ctl.Tag.length + 1))) = UCase(NombreControl) Then
                            If RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                Q_Datos += RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf (ctl) Is CheckBoxEx Then
                    If DirectCast(ctl, CheckBoxEx).Tag.ToString <> "" Then
                        If UCase(Left(ctl.Name, ctl.Name.Length - (ctl.Tag.length + 1))) = UCase(NombreControl) Then
                            If RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                Q_Datos += RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf (ctl) Is ComboBoxEx Then
                    ' Combos do not go through the name check. Any combo with a CbBuscarEntidad
                    ' contributes, whatever NombreControl is.
                    If DirectCast(ctl, ComboBoxEx).CbBuscarEntidad <> "" Then
                        combo = ctl.Name
                        If RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            Q_Datos += RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                ElseIf TypeOf (ctl) Is DateTimePicker Then
                    fecha = Nothing
                    ' Date pickers go through the name check, but their Tag is not tested for
                    ' being empty first.
                    If UCase(Left(ctl.Name, ctl.Name.Length - (ctl.Tag.length + 1))) = UCase(NombreControl) Then
                        If RellenarAdodc(dtRs, ctl, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            fecha = DirectCast(ctl, DateTimePicker).Value
                            Q_Datos += RellenarAdodc(dtRs, ctl, nombreForm.ToString, TablaACargar, CampoPadre, IdDatos)

                        End If
                    End If
                End If
            Next
            Q_Datos = Left(Q_Datos, Q_Datos.Length - 1)
            ' As in the other overload, the first column of TablaACargar is taken as the key.
            Q_Datos = Q_Datos + " WHERE " & dtRs.Columns(0).Caption.ToString & " = " & IdDatos
            Conexion.EjecutarSQL(Q_Datos, tipoAcceso.Forms)
        Catch ex As Exception
            ' Errors are shown with Abort/Retry/Ignore buttons. Whichever is pressed, the method
            ' returns without retrying.
            MessageBox.Show(ex.Message, "Grabar datos", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the "column=value ," fragment for one control. Column Tag of dsOrigen supplies the
    ''' .NET type name and the column name for TipoCampo. Combos pass EsCombo and check boxes pass
    ''' EsCheckbox. A control whose text is exactly "***", or of any other control type, yields "".
    ''' Errors are shown and rethrown with Throw, which keeps the original stack.
    ''' </summary>
    Friend Function RellenarAdodc(ByVal dsOrigen As DataTable, ByVal txt As Object, ByVal NombreForm As String, ByVal tablaMadre As String, ByVal CampoPadre As String, ByVal idtabla As Long) As String
        Dim strSql As String = ""

        Try
            If txt.text <> "***" Then

                If TypeOf (txt) Is TextBox Then
                    strSql += TipoCampo(dsOrigen.Columns(CInt(txt.Tag)).DataType.Name, txt, dsOrigen.Columns(CInt(txt.Tag)).ColumnName, idtabla, tablaMadre, NombreForm, CampoPadre)
                ElseIf TypeOf (txt) Is ComboBox Then
                    strSql += TipoCampo(dsOrigen.Columns(CInt(txt.Tag)).DataType.Name, txt, dsOrigen.Columns(CInt(txt.Tag)).ColumnName, idtabla, tablaMadre, NombreForm, CampoPadre, True)
                ElseIf TypeOf (txt) Is DateTimePicker Then
                    strSql += TipoCampo(dsOrigen.Columns(CInt(txt.Tag)).DataType.Name, txt, dsOrigen.Columns(CInt(txt.Tag)).ColumnName, idtabla, tablaMadre, NombreForm, CampoPadre)
                ElseIf TypeOf (txt) Is CheckBoxEx Then
                    strSql += TipoCampo(dsOrigen.Columns(CInt(txt.Tag)).DataType.Name, txt, dsOrigen.Columns(CInt(txt.Tag)).ColumnName, idtabla, tablaMadre, NombreForm, CampoPadre, False, True)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Throw
        End Try
        Return strSql
    End Function

    ''' <summary>
    ''' Loads record id into the controls of Panel1 of the inner SplitContainer2. The table comes
    ''' from DameNombres(form, tabla). Column names are found in SYSCOLUMNS by COLID, which counts
    ''' from 1, so each 0-based Tag or CbBuscarPosicion gets 1 added. Every value then comes from a
    ''' separate SELECT on that column.
    ''' </summary>
    Public Sub RellenarText(ByVal NomForm As Form, ByVal id As Long)
        Dim posText As Integer
        Dim Campo, CampoFisico, NombreBBDD As String
        Dim I As Integer
        Dim Ctl As New Object
        Dim CtlC As New Object
        Dim Ctlp1 As New Object
        Dim Tab As New SplitContainer
        Dim Tab2 As New SplitContainer

        NombreBBDD = negocioGen.DameNombres(NomForm.Name, tipNombre.tabla)

        Try
            ' Because Tab and Tab2 are declared as SplitContainer, each top-level control of the
            ' form and each control in its Panel2 is cast to SplitContainer. Any other control
            ' type ends the whole fill in the catch.
            For Each Tab In NomForm.Controls
                For Each Tab2 In Tab.Panel2.Controls
                    If Tab2.Name = "SplitContainer2" Then
                        For Each Ctl In Tab2.Panel1.Controls
                            If TypeOf (Ctl) Is TextBoxEx Then
                                ' A text box with a search entity and an empty Tag shows a column
                                ' of the related table. Its position refers to the entity table
                                ' named in CbBuscarEntidad, not to the form's own table.
                                If DirectCast(Ctl, TextBoxEx).CbBuscarEntidad <> "" And Ctl.Tag.ToString = "" Then

                                    posText = DirectCast(Ctl, TextBoxEx).CbBuscarPosicion + 1
                                    Campo = DirectCast(Ctl, TextBoxEx).CbBuscarEntidad.ToString
                                    CadenaSQL = " SELECT name   FROM SYSCOLUMNS  WHERE COLID= " & posText & "  AND id =  ( SELECT ID  FROM SYSOBJECTS  WHERE NAME='" & Campo & "')"
                                    CampoFisico = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                    ' A column starting with "idTip" is a type reference, so the
                                    ' description is shown instead. For example, "idTipIva"
                                    ' becomes table "TipIva" and column "DesTipIva".
                                    If Left(CampoFisico, 5).ToUpper = "IDTIP" Then
                                        CampoFisico = Right(CampoFisico, CampoFisico.Length - 2)
                                        Campo = CampoFisico
                                        CampoFisico = "Des" & CampoFisico
                                    End If

                                    ' The related row is reached through the record's own
                                    ' id<entity> column. For example: SELECT Nombre FROM Cliente
                                    ' WHERE idCliente = (SELECT idCliente FROM <form table> WHERE
                                    ' id<form table> = id).
                                    CadenaSQL = " SELECT " & CampoFisico & "  FROM " & Campo & " WHERE id" & Campo & " =  (SELECT id" & Campo & "  FROM " & NombreBBDD & "  WHERE id" & NombreBBDD & "=" & id & ") "

                                    ' The query runs twice, once to count rows and once to read
                                    ' the value. With no row the box keeps its text.
                                    If Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows.Count > 0 Then DirectCast(Ctl, TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString

                                ElseIf Ctl.Tag.ToString <> "" Then
                                    posText = DirectCast(Ctl, TextBoxEx).Tag + 1
                                    CadenaSQL = "SELECT name  FROM SYSCOLUMNS WHERE COLID= " & posText & " AND id = ( SELECT ID FROM SYSOBJECTS WHERE NAME='" & NombreBBDD & "')"
                                    CampoFisico = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString

                                    CadenaSQL = " SELECT " & CampoFisico & "  FROM " & NombreBBDD & "  WHERE id" & NombreBBDD & "=" & id & " "
                                    DirectCast(Ctl, TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                    ' Any text that parses as a date is rewritten with a two-digit
                                    ' day, an unpadded month and a four-digit year.
                                    If IsDate(DirectCast(Ctl, TextBoxEx).Text) Then DirectCast(Ctl, TextBoxEx).Text = CDate(DirectCast(Ctl, TextBoxEx).Text).ToString("dd/M/yyyy")

                                End If
                            ElseIf TypeOf (Ctl) Is ComboBoxEx Then
                                ' For combos, the record's column holds an id. It is written into
                                ' Text, converted to Integer and passed to the CargarCombo
                                ' overload that loads the list and selects that id's description.
                                posText = Ctl.Tag + 1
                                CadenaSQL = "SELECT name  FROM SYSCOLUMNS WHERE COLID= " & posText & " AND id = ( SELECT ID   FROM SYSOBJECTS  WHERE NAME='" & NombreBBDD & "')"
                                CampoFisico = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                CadenaSQL = " SELECT " & CampoFisico & "   FROM " & NombreBBDD & "  WHERE id" & NombreBBDD & "=" & id & " "
                                DirectCast(Ctl, ComboBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                If DirectCast(Ctl, ComboBoxEx).Text.ToString <> "" Then
                                    I = DirectCast(Ctl, ComboBoxEx).Text
                                    CargarCombo(DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, "id" & DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, "des" & DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, I, DirectCast(Ctl, ComboBoxEx), tipoConsulta.Datatable, tipoAcceso.Forms)
                                Else
                                    ' With no stored id, the list is loaded with no selection
                                    ' (SelectedIndex -1).
                                    CargarCombo(DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, "id" & DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, "des" & DirectCast(Ctl, ComboBoxEx).CbBuscarEntidad.ToString, DirectCast(Ctl, ComboBoxEx), tipoConsulta.FormCombo, tipoAcceso.Forms)
                                    DirectCast(Ctl, ComboBoxEx).SelectedIndex = -1
                                End If
                            ElseIf TypeOf (Ctl) Is DateTimePicker Then
                                posText = Ctl.Tag + 1
                                CadenaSQL = "SELECT name  FROM SYSCOLUMNS WHERE COLID= " & posText & " AND id = ( SELECT ID FROM SYSOBJECTS WHERE NAME='" & NombreBBDD & "')"
                                CampoFisico = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                CadenaSQL = " SELECT " & CampoFisico & "  FROM " & NombreBBDD & "  WHERE id" & NombreBBDD & "=" & id & " "
                                ' An empty stored value leaves the picker unchanged. Time-only
                                ' pickers are set through Text. Others get Value and Checked =
                                ' True, so a picker with a check box shows the date as set.
                                If Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString <> "" Then
                                    If DirectCast(Ctl, DateTimePicker).Format = DateTimePickerFormat.Time Then
                                        DirectCast(Ctl, DateTimePicker).Text = CDate(Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString)
                                    Else
                                        DirectCast(Ctl, DateTimePicker).Value = CDate(Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString)
                                        DirectCast(Ctl, DateTimePicker).Checked = True
                                    End If
                                End If

                            ElseIf TypeOf (Ctl) Is CheckBoxEx Then
                                posText = Ctl.Tag + 1
                                CadenaSQL = "SELECT name  FROM SYSCOLUMNS WHERE COLID= " & posText & " AND id = ( SELECT ID FROM SYSOBJECTS WHERE NAME='" & NombreBBDD & "')"
                                CampoFisico = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                                CadenaSQL = " SELECT " & CampoFisico & "  FROM " & NombreBBDD & "  WHERE id" & NombreBBDD & "=" & id & " "
                                ' The stored value's text ("True" or "False" for a bit column) is
                                ' converted to Boolean by the assignment.
                                If Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows.Count > 0 Then CType(Ctl, CheckBoxEx).Checked = Conexion.CargarDataTable(CadenaSQL, tipoConsulta.Datatable, tipoAcceso.Forms).Rows(0)(0).ToString
                            End If

                        Next

                    End If

                Next
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RellenarText", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Turns one control value into a SQL assignment ending in " ,", choosing the form by the
    ''' column's .NET type name. Text values are quoted with single quotes doubled. Int32, Double,
    ''' Boolean, DateTime and String are handled; any other type shows a message and yields "".
    ''' </summary>
    Public Function TipoCampo(ByVal tipo As String, ByVal txt As Object, ByVal NombreCampo As String, _
                              ByVal idtabla As Long, ByVal NombreTabla As String, ByVal NombreForm As String, _
                              Optional ByVal Padre As String = "", Optional ByVal EsCombo As Boolean = False, Optional ByVal EsCheckbox As Boolean = False) As String
        Select Case tipo
            Case "Int32"
                ' A combo with text writes its SelectedValue, or 0 when nothing is selected. An
                ' empty combo also writes 0.
                If EsCombo And Len(txt.text) > 0 Then
                    If txt.SelectedIndex = -1 Then
                        Return NombreCampo & "=0 ,"
                    Else
                        Return NombreCampo & "=" & Trim(txt.SelectedValue) & " ,"
                    End If
                ElseIf EsCombo Then
                    Return NombreCampo & "=0 ,"
                ElseIf EsCheckbox = False Then
                    If Len(txt.text) > 0 Then
                        ' Whole numbers are parsed with the invariant culture, so "1.000" or
                        ' "12,5" throws instead of being written.
                        Return NombreCampo & "=" & Long.Parse(Trim(txt.text), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture) & " ,"
                    Else
                        Return NombreCampo & "=0 ,"
                    End If
                ElseIf EsCheckbox Then
                    If txt.text = "1" Then
                        Return NombreCampo & "= 1 ,"
                    Else
                        Return NombreCampo & "= 0 ,"
                    End If
                End If
            Case "Double"
                If Len(txt.text) > 0 Then
                    ' CDbl reads the text in the current culture, and the number's text form has
                    ' its comma turned into a dot. Under a comma-decimal culture, "1.234,5"
                    ' becomes 1234.5 and is written as "1234.5".
                    Return NombreCampo & "=" & Replace(CDbl(Trim(txt.text)), ",", ".") & " ,"
                Else
                    Return NombreCampo & "= 0 ,"
                End If
            Case "Boolean"
                If DirectCast(txt, CheckBoxEx).Checked Then
                    Return NombreCampo & "= 1 ,"
                Else
                    Return NombreCampo & "= 0 ,"
                End If
            Case "DateTime"
                ' Empty date text matches no Return, so the function yields Nothing and that
                ' column is left out of the UPDATE. Unchecked pickers that show a check box, and
                ' non-date picker text, write Null.
                If Len(txt.text) > 0 Then
                    If TypeOf (txt) Is DateTimePickerEx Then
                        If txt.showcheckbox And txt.checked = False Then
                            Return NombreCampo & "= Null ,"
                        Else
                            If IsDate(txt.text) Then
                                Return NombreCampo & "='" & Replace(Trim(txt.text), "'", "''") & "' ,"
                            Else
                                Return NombreCampo & "= Null ,"
                            End If
                        End If
                    ElseIf TypeOf (txt) Is TextBoxEx Then
                        If Len(txt.text) > 0 Then
                            Return NombreCampo & "='" & Replace(Trim(txt.text), "'", "''") & "' ,"
                        Else
                            Return NombreCampo & "= Null ,"
                        End If
                    Else
                        Return NombreCampo & "= Null ,"
                    End If

                End If

            Case "String"
                ' A picker bound to a string column follows the same check-box rule. Other empty
                ' strings write Null, never ''.
                If TypeOf (txt) Is DateTimePickerEx Then
                    If txt.showcheckbox And txt.checked = False Then
                        Return NombreCampo & "= Null ,"
                    Else
                        Return NombreCampo & "='" & Replace(Trim(txt.text), "'", "''") & "' ,"
                    End If
                ElseIf Len(txt.text) > 0 Then
                    Return NombreCampo & "='" & Replace(Trim(txt.text), "'", "''") & "' ,"
                Else
                    Return NombreCampo & "= Null ,"
                End If
            Case Else
                MessageBox.Show("Falta el tipo : " & tipo.ToString, "err", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Next id for Tabla: the maximum of id&lt;Tabla&gt; plus 1, or 1 when the table is empty. For
    ''' example, ids 1, 2 and 7 give 8.
    ''' </summary>
    Function CalcularIdMaximo(ByVal Tabla As String, Optional ByVal TipoAcceso As tipoAcceso = tipoAcceso.Forms) As Integer
        Return (EjecutarSelect("Select ISNULL(Max(id" & Tabla & "),0) + 1  From " & Tabla & "", TipoAcceso).Rows(0)(0))
    End Function

    ''' <summary>
    ''' Inserts a link row whose only values are the parent's id, in column id&lt;tabla&gt;, and the
    ''' row's own id, in column id&lt;tablaRel&gt;.
    ''' </summary>
    Sub insertarId(ByVal tablaRel As String, ByVal tabla As String, ByVal idPrincipal As Integer, ByVal idRegactual As Integer)
        CadenaSQL = "Insert into " & tablaRel & " (id" & tabla & ",id" & tablaRel & ")values (" & idPrincipal & " , " & idRegactual & ")"
        Conexion.EjecutarSQL(CadenaSQL, tipoAcceso.Forms)
    End Sub
    ''' <summary>
    ''' Inserts a row carrying only its id.
    ''' </summary>
    Sub insertarId(ByVal tabla As String, ByVal idPrincipal As Integer)
        CadenaSQL = "Insert into " & tabla & " (id" & tabla & ")values (" & idPrincipal & " )"
        Conexion.EjecutarSQL(CadenaSQL, tipoAcceso.Forms)
    End Sub

    ''' <summary>
    ''' Disabled and Enabled change Enabled. Oculto and Visible change Visible. The aliases in
    ''' estadoBotones map antesDeAceptar and Nuevo to Visible, and despuesDeGuardar and Activo to
    ''' Oculto.
    ''' </summary>
    Sub ManejoBotonesFicha(ByVal botCancelar As KryptonButton, ByVal botAceptar As KryptonButton, ByVal botNuevoreg As KryptonButton, ByVal estado As estadoBotones)
        Select Case estado
            Case estadoBotones.Disabled
                botCancelar.Enabled = False
                botAceptar.Enabled = False
                botNuevoreg.Enabled = False
            Case estadoBotones.Enabled
                botCancelar.Enabled = True
                botAceptar.Enabled = True
                botNuevoreg.Enabled = True
            Case estadoBotones.Oculto
                botCancelar.Visible = False
                botAceptar.Visible = False
                botNuevoreg.Visible = False
            Case estadoBotones.Visible
                botCancelar.Visible = True
                botAceptar.Visible = True
                botNuevoreg.Visible = True
        End Select
        ' Bringing all three to the front keeps them above other controls in the same container,
        ' whichever state was applied.
        botCancelar.BringToFront()
        botAceptar.BringToFront()
        botNuevoreg.BringToFront()
    End Sub

    Sub NuevaRelacion(ByRef idtablarel As Integer, ByVal idtablaPrincipal As Integer, _
                            ByVal tablaRelacionada As String, ByVal tablaPrincipal As String, ByVal nombreFormulario As String) 'tMAR_ART
        ' The new id is computed first and then inserted next to the parent id. The parent's
        ' column name is id plus the table that DameNombres returns for nombreFormulario. The
        ' caller receives the new id through the ByRef argument.
        idtablarel = CalcularIdMaximo(tablaRelacionada)
        insertarId(tablaRelacionada, negocioGen.DameNombres(nombreFormulario, tipNombre.tabla), idtablaPrincipal, idtablarel)
    End Sub


    ''' <summary>
    ''' Carga grid con una sp 
    ''' </summary>
    ''' <param name="grid"></param>
    ''' <param name="nombreForm"></param>
    ''' <param name="tipConsulta"></param>
    ''' <param name="tipAcceso"></param>
    ''' <param name="idTabla"></param>
    ''' <param name="caso">caso para la consulta</param>
    ''' <remarks></remarks>
    Public Sub CargarGrid(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal nombreForm As String, _
                            ByVal tipConsulta As tipoConsulta, _
                            ByVal tipAcceso As tipoAcceso, ByVal idTabla As Integer, ByVal caso As String, Optional ByVal cargaDataSet As Boolean = False)

        ' The grid's query always gets @opcional (idTabla) and @caso (caso). The parameters are
        ' cleared at the end, whichever branch runs.
        Conexion.AgregarParametro("opcional", idTabla)
        Conexion.AgregarParametro("caso", caso)

        If Not cargaDataSet Then
            ' With tipoConsulta.Datatable, nombreForm is the query text itself. Otherwise the
            ' procedure name is the form's sp name plus "_" plus caso; for example, caso "1" gives
            ' "<sp>_1".
            If tipConsulta = tipoConsulta.Datatable Then
                grid.DataSource = Conexion.CargarDataTable(nombreForm, tipConsulta, tipAcceso)
            Else
                grid.DataSource = Conexion.CargarDataTable(negocioGen.DameNombres(nombreForm, tipNombre.sp) & "_" & caso, tipConsulta, tipAcceso)
            End If


        Else
            ' The DataSet branch tests for tipoConsulta.Form instead of Datatable when deciding
            ' whether nombreForm is used directly.
            If tipConsulta = tipoConsulta.Form Then
                grid.DataSource = Conexion.CargarDataSet(nombreForm, tipConsulta, tipAcceso)

            Else
                grid.DataSource = Conexion.CargarDataSet(negocioGen.DameNombres(nombreForm, tipNombre.sp) & "_" & caso, tipConsulta, tipAcceso)

            End If
        End If

        Conexion.Parametros.Clear()
    End Sub

    ''' <summary>
    ''' Records an open window for the user in FormulariosAbiertos (Datos access), with an id from
    ''' CalcularIdMaximo. Quotes in the texts are doubled before being embedded.
    ''' </summary>
    Public Sub GrabarVentanaAbierta(ByVal keyBoton As String, ByVal caption As String, ByVal icono As String, ByVal idUsuario As Integer)
        Try
            CadenaSQL = "INSERT INTO FormulariosAbiertos (idFormulariosAbiertos,KeyBoton, CaptionBoton,Icono,idCfgUsuario) VALUES (" & CalcularIdMaximo("FormulariosAbiertos", tipoAcceso.Datos) & " , '" & Replace(keyBoton, "'", "''") & "','" & Replace(caption, "'", "''") & "','" & Replace(icono, "'", "''") & " '," & idUsuario & " )"
            Conexion.EjecutarSQL(CadenaSQL, tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Grabar Ventana Abierta", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row for this window key and user, or, with EliminarTodas, every row of every
    ''' user.
    ''' </summary>
    Public Sub EliminarVentanaAbierta(ByVal nombreFormulario As String, ByVal idUsuario As Integer, Optional ByVal EliminarTodas As Boolean = False)
        Try
            If EliminarTodas = False Then
                CadenaSQL = "DELETE FROM FormulariosAbiertos WHERE ( KeyBoton= '" & Replace(nombreFormulario, "'", "''") & "' AND idCfgUsuario=" & idUsuario & ")"
            Else
                CadenaSQL = "DELETE FROM FormulariosAbiertos "
            End If
            Conexion.EjecutarSQL(CadenaSQL, tipoAcceso.Datos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eliminar Ventana Abierta", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Ejecuta un comando SQL 
    ''' </summary>
    ''' <param name="cadenaSQL">cadena con la instrucción SQL</param>
    ''' <param name="tipAcceso"></param>
    Public Function EjecutarSQL(ByVal cadenaSQL As String, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As Integer
        ' Errors are shown rather than thrown. The Integer result is never assigned, so callers
        ' get 0 in every case.
        Try
            Conexion.EjecutarSQL(cadenaSQL, tipAcceso)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarSQL", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Runs with tipoConsulta.Datatable and no error handling, so query errors reach the caller.
    ''' </summary>
    Public Function EjecutarSelect(ByVal cadenaSQL As String, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As DataTable
        Return Conexion.CargarDataTable(cadenaSQL, tipoConsulta.Datatable, tipAcceso)
    End Function
    ''' <summary>
    ''' The last four names are aliases: they share values with Visible and Oculto and behave the
    ''' same in ManejoBotonesFicha.
    ''' </summary>
    Public Enum estadoBotones
        Disabled
        Enabled
        Oculto
        Visible
        antesDeAceptar = Visible
        despuesDeGuardar = Oculto
        Nuevo = Visible
        Activo = Oculto
    End Enum
    ''' <summary>
    ''' Enables the five buttons from the security row whose NombreInterno is RelaSeleccionada. A 0
    ''' in Modificar, Crear, Eliminar, Imprimir or Exportar disables the matching button. If no row
    ''' matches, Item(0) throws to the caller. The Boolean result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function ComprobarSeguridad(ByVal dtSegUsu As DataTable, _
                                        ByVal RelaSeleccionada As String, ByVal botonNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton, _
                                        ByVal botonModificar As ComponentFactory.Krypton.Toolkit.KryptonButton, ByVal botonEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton, _
                                        ByVal botonWord As System.Windows.Forms.ToolStripMenuItem, ByVal botonExcel As System.Windows.Forms.ToolStripMenuItem) As Boolean
        Dim rowFiltradasSeg As New DataView(dtSegUsu, "NombreInterno='" & RelaSeleccionada & "'", "", DataViewRowState.CurrentRows)
        If rowFiltradasSeg.Item(0)("Modificar") = 0 Then
            botonModificar.Enabled = False
        Else
            botonModificar.Enabled = True
        End If
        If rowFiltradasSeg.Item(0)("Crear") = 0 Then
            botonNuevo.Enabled = False
        Else
            botonNuevo.Enabled = True
        End If
        If rowFiltradasSeg.Item(0)("Eliminar") = 0 Then
            botonEliminar.Enabled = False
        Else
            botonEliminar.Enabled = True
        End If
        If rowFiltradasSeg.Item(0)("Imprimir") = 0 Then
            botonWord.Enabled = False
        Else
            botonWord.Enabled = True
        End If
        If rowFiltradasSeg.Item(0)("Exportar") = 0 Then
            botonExcel.Enabled = False
        Else
            botonExcel.Enabled = True
        End If


    End Function

    ''' <summary>
    ''' True when the selected entry's Modificar value is not 0. If no row matches, the lookup
    ''' throws.
    ''' </summary>
    Public Function ComprobarSeguridad(ByVal dtSegUsu As DataTable, _
                                        ByVal RelaSeleccionada As String) As Boolean
        Dim rowFiltradasSeg As New DataView(dtSegUsu, "NombreInterno='" & RelaSeleccionada & "'", "", DataViewRowState.CurrentRows)
        If rowFiltradasSeg.Item(0)("Modificar") = 0 Then
            Return False
        Else
            Return True
        End If

    End Function


#End Region

#Region " Procedimientos Almacenados "

#Region " Funciones Generales "

    ''' <summary>
    ''' Ejectuta un proceso almacenado
    ''' </summary>
    ''' <param name="NombreProcedimiento">nombre del procedimiento almacenado</param>
    ''' <param name="parametroOpcional">parametro al procedimiento almacenado</param>
    ''' <param name="tipAcceso"></param>
    ''' <remarks></remarks>
    Public Function EjecutarProcedimientoAlmacenado(ByVal NombreProcedimiento As String, ByVal parametroOpcional As Object, ByVal parametroCaso As Object, _
                                                    Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As DataTable
        ' The value and case are sent as @opcional and @caso. Errors are not caught here.
        Conexion.AgregarParametro("opcional", parametroOpcional)
        Conexion.AgregarParametro("caso", parametroCaso)
        Return Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
    End Function

    ''' <summary>
    ''' No parameters are added here. Errors are shown and Nothing is returned.
    ''' </summary>
    Public Function EjecutarProcedimientoAlmacenado(ByVal NombreProcedimiento As String, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As DataTable
        Dim dtProcedimientoAlmancenado As DataTable
        Try
            dtProcedimientoAlmancenado = Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
            Return dtProcedimientoAlmancenado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProcedimientoAlmacenado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Function EjecutarProcedimientoAlmacenadoWord(ByVal NombreProcedimiento As String, ByVal pImagenDoc As Byte(), ByVal pIdPlantilla As Integer, Optional ByVal tipAcceso As tipoAcceso = tipoAcceso.Forms) As DataTable

        Dim dtProcedimientoAlmancenado As DataTable
        Try

            Conexion.AgregarParametro("opcional", pImagenDoc)
            Conexion.AgregarParametro("caso", pIdPlantilla)
            dtProcedimientoAlmancenado = Conexion.EjecutarProcedimientoAlmacenado(NombreProcedimiento, tipAcceso)
            Return dtProcedimientoAlmancenado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProcedimientoAlmacenadoWord", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function
    ''' <summary>
    ''' Builds a SQL Server connection string from Conexion's server, data database, user and
    ''' password. Any error gives "".
    ''' </summary>
    Public Function DevolverCadenaConexion() As String
        Try
            Dim Server, BBDD As String
            Server = Conexion.DevServidor.ToString
            BBDD = Conexion.DevBaseDatos.ToString
            Dim c As String = "Server=" & Server & "; DataBase=" & BBDD & "; user id=" & Conexion.UsuBBDD & ";password=" & Conexion.PassBBDD & ""
            Return c

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Each Devolver getter returns one connection property of Conexion, or "" if reading it
    ''' throws.
    ''' </summary>
    Public Function DevolverServidor() As String
        Try
            Dim c As String = Conexion.DevServidor
            Return c
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function DevolverUsuario() As String

        Try
            Dim c As String = Conexion.UsuBBDD
            Return c
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function DevolverPass() As String

        Try
            Dim c As String = Conexion.PassBBDD
            Return c
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function DevolverBBDDDatos() As String

        Try
            Dim c As String = Conexion.DevBaseDatos
            Return c
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Function DevolverBBDDSeguridad() As String

        Try
            Dim c As String = Conexion.DevBaseDatosSEG
            Return c
        Catch ex As Exception
            Return ""
        End Try

    End Function

#End Region

#Region "     Contador    "

    ''' <summary>
    ''' Builds the next official number as prefix, then zero-padded number, then suffix, from
    ''' CfgContador. In the prefix and suffix, YYYY or YY become the current year and XX the current
    ''' month. For example, prefix "F/YYYY/XX-" gives "F/", the four-digit year, "/", the two-digit
    ''' month and "-". ContadorNumero's "-1" is passed through, an exception gives "-2", and a
    ''' missing counter row gives Nothing.
    ''' </summary>
    Public Function Contador(ByVal pidCfgContador As Integer, ByVal pTablaPrincipal As String) As String
        Dim dtContador As New DataTable
        Dim cadena As String
        Dim PrefijoBB, SufijoBB, PrefijoBB2, SufijoBB2 As String

        Dim lNumero As String
        Try
            dtContador = EjecutarSelect(" SELECT Prefijo , Sufijo FROM  CfgContador  WHERE (idCfgContador = " & pidCfgContador.ToString & ")")

            If dtContador.Rows.Count() > 0 Then


                PrefijoBB = ContadorFormatoPrefijoSufijo(dtContador.Rows(0)("Prefijo").ToString)
                SufijoBB = ContadorFormatoPrefijoSufijo(dtContador.Rows(0)("Sufijo").ToString)


                PrefijoBB2 = ContadorFormatoPrefijoSufijoMes(PrefijoBB)
                SufijoBB2 = ContadorFormatoPrefijoSufijoMes(SufijoBB)


                ' The number is computed from the stored prefix and suffix templates. This works
                ' because each token becomes text of the same length: YYYY gives 4 characters, and
                ' YY and XX give 2.
                lNumero = ContadorNumero(pidCfgContador, pTablaPrincipal)
                If lNumero.ToString = "-1" Then
                    cadena = "-1"
                    Return cadena
                Else
                    cadena = PrefijoBB2 & lNumero & SufijoBB2
                End If

                Return cadena
            End If
        Catch ex As Exception
            Return "-2"
        End Try

    End Function

    ''' <summary>
    ''' Returns the next number padded to Longitud, "-1" when it cannot be formed, or Nothing after
    ''' an error. Prefix and suffix lengths are measured on the stored templates with spaces
    ''' removed.
    ''' </summary>
    Private Function ContadorNumero(ByVal pidCfgContador As Integer, ByVal tablaPrincipal As String) As String
        Dim dtContador As New DataTable
        Dim dtMaxNumOficial As New DataTable
        Dim cadena As String
        Dim dtResultado As DataTable
        Dim Inicio, Pref, Longi As Integer
        Dim maxima As Integer
        Dim Def As Integer
        dtResultado = New DataTable
        Try
            dtContador = EjecutarSelect(" SELECT Inicio," & _
                                        " Longitud," & _
                                        "        LEN(REPLACE(ISNULL(Prefijo,''),' ','')),LEN(REPLACE(ISNULL(Sufijo,''),' ',''))" & _
                                        " FROM  CfgContador  WHERE (idCfgContador = " & pidCfgContador.ToString & ")")
            If dtContador.Rows.Count() > 0 Then
                Inicio = dtContador.Rows(0)(0)
                Longi = dtContador.Rows(0)(1)
                Pref = dtContador.Rows(0)(2)
                Def = dtContador.Rows(0)(3)
            End If

            ' MAX compares whole strings, prefix included, with spaces removed. Only rows that
            ' carry this counter's idCfgContador are considered.
            dtMaxNumOficial = EjecutarSelect(" SELECT MAX(REPLACE(NumOficial,' ',''))  FROM  " & tablaPrincipal.ToString & "  WHERE (idCfgContador = " & pidCfgContador.ToString & ")")

            If dtMaxNumOficial.Rows.Count > 0 Then
                If dtMaxNumOficial.Rows(0)(0).ToString <> "" Then
                    cadena = dtMaxNumOficial.Rows(0)(0).ToString
                    ' A stored number whose length is not prefix + Longitud + suffix means the
                    ' templates changed since it was issued. The user is warned and "-1" is
                    ' returned.
                    If (Pref + Longi + Def) <> cadena.Length Then
                        MessageBox.Show("Este contador se ha modificado su prefijo o sufijo desde que se creo", "Contador Número", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return "-1"
                    End If
                    ' Worked case: prefix "F-" (2), Longitud 5, no suffix, and maximum "F-00041"
                    ' (7 characters). Substring(2, 5) gives "00041", so maxima is 42.
                    cadena = Trim(cadena.Substring(Pref, Longi))
                    maxima = CInt(cadena) + 1
                Else
                    ' With no number stored yet, numbering starts at Inicio.
                    maxima = Inicio
                End If

                ' The server pads with zeros. REPLICATE(0, 5 - 2) + '42' gives "00042". When the
                ' number has more digits than Longitud, REPLICATE gets a negative count and
                ' returns NULL, so the result is empty and "-1" is returned.
                cadena = "SELECT REPLICATE( 0,(" & Longi & "- " & maxima.ToString.Length & " )) + '" & maxima & "'"

                dtResultado = EjecutarSelect(cadena)

                If (dtResultado.Rows(0)(0).ToString = "") Then
                    Return "-1"
                Else
                    Return dtResultado.Rows(0)(0).ToString
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ContadorNumero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' YYYY takes precedence: when it is present, a separate YY elsewhere in the value is left as
    ''' it is. Otherwise every YY becomes the last two digits of the year. A value with neither
    ''' comes back unchanged.
    ''' </summary>
    Friend Function ContadorFormatoPrefijoSufijo(ByVal pValor As String) As String
        Dim valor2 As String = ""
        Dim posYY, posYYYY As Integer
        Try
            posYYYY = InStr(pValor, "YYYY")
            posYY = InStr(pValor, "YY")
            If posYYYY <> 0 Then
                valor2 = Replace(pValor, "YYYY", Date.Now.Year.ToString)
                Return valor2
            Else
                If posYYYY = 0 And posYY <> 0 Then
                    valor2 = Replace(pValor, "YY", Right(Date.Now.Year.ToString, 2))
                    Return valor2
                End If
            End If
        Catch ex As Exception
            Return "Error en prefijo o sufijo"
        End Try

        Return pValor

    End Function

    ''' <summary>
    ''' Every XX becomes the current month with two digits, because the "MM" format pads it.
    ''' </summary>
    Friend Function ContadorFormatoPrefijoSufijoMes(ByVal pValor As String) As String
        Dim valor2 As String = ""
        Dim posXX As Integer
        Try
            posXX = InStr(pValor, "XX")
            If posXX <> 0 Then
                valor2 = Replace(pValor, "XX", Date.Now.ToString("MM"))
                If valor2.Length = 1 Then valor2 = "0" & valor2 'Tema para februarillo
                Return valor2
            End If
        Catch ex As Exception
            Return "Error en prefijo o sufijo"
        End Try

        Return pValor

    End Function

    ''' <summary>
    ''' Returns the first active counter marked Predefinido for the field, or -1 when there is none.
    ''' After an error the message is shown and the result is 0.
    ''' </summary>
    Public Function ContadorPredefinido(ByVal pidCfgCampo As Integer) As Integer
        Dim dt As New DataTable
        Try
            CadenaSQL = " SELECT CfgContador.idCfgContador, CfgContador.Descripcion " & _
                " FROM CfgContador INNER JOIN " & _
                "       CfgContCampo ON CfgContador.idCfgContador = CfgContCampo.idCfgContador " & _
                " WHERE (CfgContCampo.Predefinido = 1) AND " & _
                "       (CfgContador.Activo = 1) AND " & _
                "       (CfgContCampo.idCfgCampo = " & pidCfgCampo & ")"

            dt = EjecutarSelect(CadenaSQL)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)(0)
            Else
                Return -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ContadorPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Function

    Public Sub ComprobarContadorPredefinido(ByVal ptxtNumContador As TextBoxEx, ByVal ptxtIdcfgcontador As TextBoxEx, _
                                            ByVal ptxtDescripcionContador As TextBoxEx, ByVal pidCfgcampo As Integer, _
                                            ByVal pnombreTablaPrincipal As String)
        Dim sqlCadena As String
        Dim dt As New DataTable
        Dim idCfgContador As Integer
        Try

            ' A -1 from ContadorPredefinido finds no description, so the user is told there is no
            ' predefined counter. This second query does not check Activo.
            idCfgContador = ContadorPredefinido(pidCfgcampo)
            sqlCadena = " SELECT CfgContador.Descripcion " & _
            " FROM CfgContador INNER JOIN " & _
            " CfgContCampo ON CfgContador.idCfgContador = CfgContCampo.idCfgContador " & _
            " WHERE     (CfgContCampo.Predefinido = 1) AND " & _
            " (CfgContCampo.idCfgContador = " & idCfgContador & ") "
            dt = EjecutarSelect(sqlCadena)


            If dt.Rows.Count > 0 Then
                ptxtDescripcionContador.Text = dt.Rows(0)(0).ToString
                ptxtIdcfgcontador.Text = idCfgContador.ToString
                ' The number box gets whatever Contador returns, including "-1" or "-2".
                ptxtNumContador.Text = Contador(idCfgContador, pnombreTablaPrincipal)

            Else
                MessageBox.Show("No hay ningún Contador predefinido para esta tabla", "Contador Predefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Comprobar Contador", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' -1 means no counter of this type is linked to the field, and -2 means all such counters are
    ''' inactive. Otherwise the first active one is returned. Only SqlException is caught, which
    ''' gives 0; other exceptions reach the caller.
    ''' </summary>
    Public Function ContadorPorTipo(ByVal pidTipContador As Integer, ByVal pidCfgCampoDest As Integer) As Integer
        Dim dt As New DataTable

        Try
            CadenaSQL = " SELECT CfgContador.idCfgContador " & _
            " FROM CfgContador INNER JOIN " & _
                    "       CfgContCampo ON CfgContador.idCfgContador = CfgContCampo.idCfgContador " & _
            " WHERE (CfgContador.idTipContador=" & pidTipContador & ") AND " & _
                    "  (CfgContCampo.idCfgCampo = " & pidCfgCampoDest & ") "
            dt = EjecutarSelect(CadenaSQL)

            If dt.Rows.Count > 0 Then
                CadenaSQL = " SELECT CfgContador.idCfgContador " & _
                " FROM CfgContador INNER JOIN " & _
                        "       CfgContCampo ON CfgContador.idCfgContador = CfgContCampo.idCfgContador " & _
                " WHERE (CfgContador.idTipContador=" & pidTipContador & ") AND " & _
                        "  (CfgContCampo.idCfgCampo = " & pidCfgCampoDest & ") AND " & _
                        "  (CfgContador.Activo=1)"
                dt = EjecutarSelect(CadenaSQL)
                If dt.Rows.Count > 0 Then
                    Return dt.Rows(0)(0)
                Else
                    Return -2
                    'todos desactivados
                End If
            Else
                Return -1
                'No hay ningun contador 
            End If

        Catch ex As SqlClient.SqlException
            MessageBox.Show(ex.Message, "ContadorPredefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Function

    Public Function ContadorTipoDescripcion(ByVal pidBuscar As Integer, ByVal pTabla As Boolean) As String
        'False: Pasar un Tipo contador y buscar en TipContador
        'True: Pasar un contador y buscar su tipo en CfgContador
        Dim dt As New DataTable
        Try
            If pTabla = False Then
                CadenaSQL = " SELECT DesTipContador " & _
                " FROM   TipContador " & _
                " WHERE (idTipContador = " & pidBuscar & ")"
                dt = EjecutarSelect(CadenaSQL)
                If dt.Rows.Count > 0 Then
                    ' Both branches return a DesTipContador. A missing row or an error gives "-1".
                    Return dt.Rows(0)(0).ToString

                Else
                    Return "-1"
                End If
            ElseIf pTabla = True Then
                CadenaSQL = "SELECT TipContador.DesTipContador " & _
                            "FROM   CfgContador INNER JOIN" & _
                                "        TipContador ON CfgContador.idTipContador = TipContador.idTipContador" & _
                            " WHERE  (CfgContador.idCfgContador = " & pidBuscar & ")"
                dt = EjecutarSelect(CadenaSQL)
                If dt.Rows.Count > 0 Then
                    Return dt.Rows(0)(0).ToString

                Else
                    Return "-1"
                End If

            End If

        Catch ex As Exception
            Return "-1"
        End Try


    End Function

    ''' <summary>
    ''' Returns the counter's description, or "-1" when it is missing or on error.
    ''' </summary>
    Public Function ContadorDescripcion(ByVal pidCfgContador As Integer) As String
        Dim dt As New DataTable
        Try
            CadenaSQL = " SELECT Descripcion " & _
            " FROM CfgContador " & _
                    " WHERE (CfgContador.idCfgContador = " & pidCfgContador & ") "
            dt = EjecutarSelect(CadenaSQL)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)(0).ToString
            Else
                Return "-1"
            End If
        Catch ex As Exception
            Return "-1"
        End Try

    End Function

    ''' <summary>
    ''' True when another row of the table, with a different id, already has this NumOficial. For
    ''' PRESUPUESTO, the other row must also have the same Version as row pidTabla. After an error
    ''' the message is shown and False is returned.
    ''' </summary>
    Public Function ContadorDuplicado(ByVal pidTabla As Integer, ByVal ptablaPrincipal As String, ByVal pNumOficial As String) As Boolean
        Dim dt As New DataTable
        Dim encontrado As Boolean = False
        Try
            If ptablaPrincipal.ToUpper = "PRESUPUESTO" Then
                CadenaSQL = " SELECT NumOficial " & _
                " FROM PRESUPUESTO " & _
                " WHERE NumOficial='" & Replace(pNumOficial, "'", "''") & "' AND idPresupuesto<>" & pidTabla & " AND " & _
                "       Version=(SELECT VERSION FROM PRESUPUESTO WHERE idPresupuesto=" & pidTabla & ")"
            Else
                CadenaSQL = " SELECT NumOficial " & _
                "  FROM " & ptablaPrincipal & " " & _
                " WHERE NumOficial='" & Replace(pNumOficial, "'", "''") & "' AND id" & ptablaPrincipal & "<>" & pidTabla
            End If
            dt = EjecutarSelect(CadenaSQL)
            If dt.Rows.Count > 0 Then
                encontrado = True
                'Duplicado
            End If
            Return encontrado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "contadorDuplicado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    Public Sub ContadorActualizar(ByVal pidTablaPrincipal As Integer, ByVal pTablaPrincipal As String, ByVal pNumOficial As String)
        Try
            CadenaSQL = "UPDATE " & pTablaPrincipal & " SET NumOficial='" & Replace(pNumOficial, "'", "''") & "' " & _
                        "WHERE id" & pTablaPrincipal & "=" & pidTablaPrincipal
            ' Goes through this class's EjecutarSQL, which shows its own errors, so this catch
            ' rarely runs.
            EjecutarSQL(CadenaSQL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ContadorActualizar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites gest_bd.cfg in the application folder with three lines: the current server,
    ''' pBDdatos, and pBDdatos with its last character replaced by "S". For example, "GESTD" gives
    ''' "GESTS". The old file is deleted before the Try, so a failed delete reaches the caller.
    ''' </summary>
    Public Sub CambiarBBDD(ByVal pBDdatos As String)
        Dim servidor As String
        Dim BBDD As String = Left(pBDdatos, pBDdatos.Length - 1)

        servidor = DevolverServidor().ToString

        FileIO.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\gest_bd.cfg")
        Try

            BBDD += "S"
            servidor += vbCrLf
            servidor = servidor & pBDdatos & vbCrLf

            servidor += BBDD

            Dim archivo As String = My.Application.Info.DirectoryPath & "\gest_bd.cfg"
            Dim myStream As Stream = System.IO.File.OpenWrite(archivo)
            ' The file is written in UTF-8 through StreamWriter, and WriteLine ends it with a line
            ' break.
            Dim sw As New StreamWriter(myStream, System.Text.Encoding.UTF8)
            sw.WriteLine(servidor)
            sw.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CambiarBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

#End Region
#Region "  -- Conversión y formato de numeros --"


    ''' <summary>
    ''' Turns a display number into SQL form by removing dots and turning commas into dots. For
    ''' example, "1.234,56" becomes "1234.56".
    ''' </summary>
    Public Function FormatoSql(ByVal cadenaNumero As String) As String
        Try
            cadenaNumero = Replace(Replace(cadenaNumero, ".", ""), ",", ".")
            Return cadenaNumero
        Catch ex As Exception
            MessageBox.Show(ex.Message, "FormatoSql", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Reads the text in the current culture and formats it with thousands separators and two
    ''' decimals. Under a comma-decimal culture, "1234,5" gives "1.234,50". Non-numeric text shows a
    ''' message and returns Nothing.
    ''' </summary>
    Public Function FormatoCaja(ByVal cadenaNumero As String) As String
        Try
            Dim res As String = CDbl(cadenaNumero).ToString("#,##0.00")
            Return res
        Catch ex As Exception
            MessageBox.Show(ex.Message, "FormatoCaja", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#End Region

#Region "  -- Otras funciones -- "

    Public Function nombrePersonalUsuario(ByVal pidUsuario As Integer) As String
        Dim dt As New DataTable
        Dim cadena As String
        Dim idpersonal As String
        Try
            cadena = " SELECT idPersonal " & _
            " FROM   CfgUsuario " & _
            " WHERE (idCfgUsuario = " & pidUsuario & ") "
            ' The user row is read with Datos access. A missing user makes Rows(0) throw, which
            ' shows the message and returns Nothing.
            idpersonal = EjecutarSelect(cadena, tipoAcceso.Datos).Rows(0)(0).ToString
            If idpersonal.ToString <> "" Then
                ' The name is joined on the server. Under SQL Server's default null concatenation,
                ' a NULL part makes the whole name NULL, which comes back as "".
                cadena = "SELECT Nombre + ' ' +  Apellido1 + ' ' + Apellido2 " & _
                " FROM   Personal " & _
                " WHERE  (idPersonal = " & idpersonal & ") "
                dt = EjecutarSelect(cadena)
                ' When no person row is found, a blank row is added so Rows(0) gives "". With
                ' several rows, the first is used.
                If dt.Rows.Count <> 1 Then dt.Rows.Add("")
            Else
                Return ""
            End If
            Return dt.Rows(0)(0).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "nombrePersonalUsuario", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

#End Region

#End Region

End Class
