' Builds a pivot-table statistics view with a linked chart over the data of a grid view handed in
' by the caller. The constructor points the pivot grid PV at the grid's data source and adds one
' filter-area field per visible column. It then binds the chart to PV, fills the option combos
' from configuration tables, and lists the current query and user's saved layouts in a menu.
' Loading a layout writes its stored blob to an XML file in RECURSOS\TMP, restores PV from it,
' applies the saved chart type and label flag, empties TMP and rebuilds the summary and date
' combos. The combo handlers share fieldOrderDate, the pivot field chosen as the date field.
' Export handlers write files with a timestamped name under RECURSOS subfolders and open them
' through the shell.
Imports NEGGeneralAdvGrid
Imports DevExpress.XtraCharts

Public Class frmEstadistica


    ''' <summary>
    ''' IdConsulta and IdUsuario filter the saved-layout query in CargarDiseñosPV and are passed
    ''' unchanged to the design dialog.
    ''' </summary>
    Private IdConsulta As Integer
    Private IdUsuario As Integer
    Private NombreFormulario As String
    ''' <summary>
    ''' Every database read in this form goes through this one helper, always with
    ''' tipoAcceso.usuario.
    ''' </summary>
    Private NGSql As New NEGGeneralAdvGrid.SQL

    ''' <summary>
    ''' Starts as a field that is not in PV, so the display-text check and the grouping handler only
    ''' reach a real pivot field once the shared combo handler has replaced it with one from
    ''' PV.Fields.
    ''' </summary>
    Dim fieldOrderDate As New DevExpress.XtraPivotGrid.PivotGridField
    ''' <summary>
    ''' Replaced in the constructor by the caller's view; its DataSource feeds PV, and its
    ''' VisibleColumns are read again by CamposZonaTotalizar to find DateTime columns.
    ''' </summary>
    Dim gridTabla As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim dtGridTabla As New DataTable
    ''' <summary>
    ''' InitializeComponent must run first because both loaders touch designer controls; the pivot
    ''' must be built before the layout menu, and the Load event later rebuilds the summary and date
    ''' combos from PV.
    ''' </summary>
    Public Sub New(ByVal pIdConsulta As Integer, ByVal pIdUsuario As Integer, ByVal pNombreFormulario As String, ByVal ptablaGrid As DevExpress.XtraGrid.Views.Grid.GridView)

        InitializeComponent()

        IdConsulta = pIdConsulta
        IdUsuario = pIdUsuario
        NombreFormulario = pNombreFormulario
        gridTabla = ptablaGrid
        Call CargarPivotGrid()
        Call CargarDiseñosPV()

    End Sub

#Region "Subs Y Funciones Tratamiento grid Advanced "
    ''' <summary>
    ''' Each saved layout becomes a menu item whose Name is the idCfgEstDiseño text, so the click
    ''' handler can turn Name back into an Integer id; an empty result leaves the menu empty.
    ''' </summary>
    Private Sub CargarDiseñosPV()


        Dim dtCfgEstDiseñosAGuardar As New DataTable
        dtCfgEstDiseñosAGuardar = NGSql.EjecutarSelect("SELECT      " & _
                                                     "	idCfgEstDiseño,    " & _
                                                     "idConsulta, " & _
                                                     "	NombreDiseño,  " & _
                                                     "	NombreFormulario,  " & _
                                                     "	Predefinida FROM    " & _
                                                     "CfgEstDiseño  " & _
                                                     "WHERE (idConsulta= " & IdConsulta & " AND   idCfgUsuario=" & IdUsuario & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.usuario)

        For fila As Integer = 0 To dtCfgEstDiseñosAGuardar.Rows.Count - 1
            Dim item As New ToolStripMenuItem
            ' Items.Item(key) on a ToolStrip collection matches by Name, which is why the id is
            ' stored as Name; the Predefinida check reads column index 4, the fifth column of the
            ' select list, and compares it with the text a True Boolean gives.
            item.Name = dtCfgEstDiseñosAGuardar.Rows(fila)("idCfgEstDiseño").ToString
            item.Text = dtCfgEstDiseñosAGuardar.Rows(fila)("NombreDiseño").ToString
            Me.CMTBtnCargarDiseño.Items.Add(item)
            'cfg predefinidos
            If dtCfgEstDiseñosAGuardar.Rows(fila)(4).ToString = "True" Then
                Me.CMTBtnCargarDiseño.Items.Item(dtCfgEstDiseñosAGuardar.Rows(fila)("idCfgEstDiseño").ToString).ForeColor = Color.Aqua
            End If

        Next

    End Sub

    Private Sub CargarPivotGrid()
        Dim dt As New DataTable
        Dim column As New DevExpress.XtraGrid.Columns.GridColumn
        ' PV and the grid share the same data source object, so the pivot summarises the rows the
        ' grid is bound to.
        PV.DataSource = gridTabla.DataSource
        For Each column In gridTabla.VisibleColumns
            ' Every visible grid column becomes a pivot field in the filter area, named by
            ' column.FieldName. The last DateTime column found ends up selected as the date field.
            PV.Fields.Add(column.FieldName, DevExpress.XtraPivotGrid.PivotArea.FilterArea)
            ' ColumnType.ToString yields the full type name, so only plain DateTime columns match;
            ' a Nullable(Of DateTime) column reports a different name and is not offered as a date
            ' field.
            If column.ColumnType.ToString = "System.DateTime" Then
                Me.cmbCamposFecha.Items.Add(column.FieldName)
                Me.cmbCamposFecha.SelectedItem = column.FieldName
            End If
        Next

        ' UserLookAndFeel.Default is application-wide, so this skin change affects every
        ' DevExpress control that follows the default look and feel, not just this form.
        DevExpress.LookAndFeel.UserLookAndFeel.Default.UseWindowsXPTheme = False
        DevExpress.LookAndFeel.UserLookAndFeel.Default.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = "iMaginary"

        ' Assign a data source to the chart.
        chartControl1.DataSource = PV
        ' Specify the name of the data member whose data are used
        ' to construct series. 
        chartControl1.SeriesDataMember = "Series"
        ' Specify the series content.
        chartControl1.SeriesTemplate.ArgumentDataMember = "Arguments"
        ' Series, Arguments and Values are the column names the pivot grid exposes when it is used
        ' as a chart data source; PV.ChartDataVertical, set from cmbOrientacion, decides which
        ' pivot axis becomes series.
        chartControl1.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Values"})


        ' Runs after the chart is bound, because filling cmbTipoDiagrama raises its index-change
        ' handler, which calls ChangeView on the chart's series template.
        CargarCombos()


    End Sub

    ''' <summary>
    ''' The ids of the three configuration tables are used directly as DevExpress enum values:
    ''' grouping ids as PivotGroupInterval, diagram ids as ViewType and summary ids as
    ''' PivotSummaryType. The tables must keep those ids in step with the enums.
    ''' </summary>
    Private Sub CargarCombos()
        Try

            'Carga Agrupacion de Fechas
            Dim dtAgrupFecha As New DataTable
            dtAgrupFecha = NGSql.EjecutarSelect("Select idCfgEstAgrupFecha, Descripcion from CfgEstAgrupFecha ", Grid.tipoAcceso.usuario)
            If dtAgrupFecha.Rows.Count > 0 Then
                ' ValueMember is set before DataSource so the first SelectedValue raised during
                ' binding is the id rather than the row object.
                Me.cmbAgrupFecha.ValueMember = "idCfgEstAgrupFecha"
                Me.cmbAgrupFecha.DisplayMember = "Descripcion"
                Me.cmbAgrupFecha.DataSource = dtAgrupFecha
                Me.cmbAgrupFecha.SelectedItem = 0
            Else
                ' The whole date section is hidden when no grouping rows exist, but
                ' CamposZonaTotalizar, run on Load, sets these controls again from whether any
                ' DateTime column exists.
                Me.lblFechas1.Visible = False
                Me.lblFechas2.Visible = False
                Me.lblFechas3.Visible = False
                Me.RectFechas.Visible = False
                Me.cmbAgrupFecha.Visible = False
                Me.cmbCamposFecha.Visible = False
            End If

            'Carga Tipo de Diagrama
            Dim dtTipoDiagrama As New DataTable
            dtTipoDiagrama = NGSql.EjecutarSelect("Select idCfgEstTipoDiagrama, Descripcion,ValorReal from CfgEstTipoDiagrama ", Grid.tipoAcceso.usuario)
            Me.cmbTipoDiagrama.ValueMember = "idCfgEstTipoDiagrama"
            Me.cmbTipoDiagrama.DisplayMember = "Descripcion"
            Me.cmbTipoDiagrama.DataSource = dtTipoDiagrama
            Me.cmbTipoDiagrama.SelectedItem = 0

            'Carga Tipo de Calculo 
            Dim dtCalculo As New DataTable
            dtCalculo = NGSql.EjecutarSelect("Select idCfgEstTipoResumen, Descripcion from CfgEstTipoResumen ", Grid.tipoAcceso.usuario)
            Me.cmbTipoSumatorio.ValueMember = "idCfgEstTipoResumen"
            Me.cmbTipoSumatorio.DisplayMember = "Descripcion"
            Me.cmbTipoSumatorio.DataSource = dtCalculo
            Me.cmbTipoSumatorio.SelectedItem = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "CargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps cmbCamposSumatorio equal to the set of fields currently in the pivot's data area, as
    ''' the user drags fields between areas.
    ''' </summary>
    Private Sub PV_FieldAreaChanged(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldEventArgs) Handles PV.FieldAreaChanged
        Try
            If e.Field.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea Then
                Me.cmbCamposSumatorio.Items.Add(e.Field.FieldName)
                Me.cmbCamposSumatorio.SelectedItem = e.Field.FieldName
                ' Resetting the summary type raises cmbTipoSumatorio_SelectedIndexChanged if the
                ' index was not already 0, which applies that type and the number formats to the
                ' field just selected.
                Me.cmbTipoSumatorio.SelectedIndex = 0
            Else
                ' Only fields that were listed are removed; clearing Text leaves no field chosen,
                ' so a later summary-type change applies to nothing.
                If Me.cmbCamposSumatorio.FindStringExact(e.Field.FieldName) >= 0 Then
                    Me.cmbCamposSumatorio.Items.Remove(e.Field.FieldName)
                    Me.cmbCamposSumatorio.Text = ""
                End If
            End If


            ' All six summary controls are shown or hidden together; lblTipoSum1 stands for the
            ' group, so the controls are only switched on when it is hidden.
            If Me.cmbCamposSumatorio.Items.Count = 0 Then
                Me.lblTipoSum1.Visible = False
                Me.lblTipoSum2.Visible = False
                Me.lblTipoSum3.Visible = False
                Me.cmbCamposSumatorio.Visible = False
                Me.cmbTipoSumatorio.Visible = False
                Me.RectSumatorio.Visible = False
            Else
                If Not Me.lblTipoSum1.Visible Then
                    Me.lblTipoSum1.Visible = True
                    Me.lblTipoSum2.Visible = True
                    Me.lblTipoSum3.Visible = True
                    Me.cmbCamposSumatorio.Visible = True
                    Me.cmbTipoSumatorio.Visible = True
                    Me.RectSumatorio.Visible = True

                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "PV_FieldAreaChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Changes labels only for the chosen date field when it is grouped by quarter; every other
    ''' field and interval keeps the pivot's default text.
    ''' </summary>
    Private Sub pivotGridControl1_FieldValueDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs) Handles PV.FieldValueDisplayText

        Try
            If e.Field Is fieldOrderDate Then
                If CType(e.Field, DevExpress.XtraPivotGrid.PivotGridField).GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateQuarter Then
                    ' A quarter value of 2 shows as Qtr 2, its subtotal as Qtr 2 Total, and the
                    ' grand total is replaced by Resumen with a leading space.
                    e.DisplayText = String.Format("Qtr {0}", e.Value)
                    If e.ValueType = DevExpress.XtraPivotGrid.PivotGridValueType.Total Then
                        e.DisplayText += " Total"
                    Else
                        If e.ValueType = DevExpress.XtraPivotGrid.PivotGridValueType.GrandTotal Then
                            e.DisplayText = " Resumen"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "pivotGridControl1_FieldValueDisplayText", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub chkVerEtiquetas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVerEtiquetas.CheckedChanged
        ' The series template is shared by every series the chart builds from PV, so this toggles
        ' labels on all of them.
        Me.chartControl1.SeriesTemplate.Label.Visible = Me.chkVerEtiquetas.Checked
    End Sub

    Private Sub TBtnImprimirCuadricula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnImprimirCuadricula.Click
        ' The context menu opens at the mouse's screen position, where the toolbar button was
        ' clicked.
        Me.CMTbtnImprimirCuadricula.Show(Cursor.Position)
    End Sub

    Private Sub CMTbtnImprimirCuadricula_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTbtnImprimirCuadricula.ItemClicked
        Try
            ' Items are matched by their Name upper-cased, so the Case strings must stay in upper
            ' case.
            Select Case e.ClickedItem.Name.ToString.ToUpper
                Case "VISTAPREVIATSTRIPMITEM"
                    PV.Print()

                Case "PDFTSTRIPMITEM"
                    Dim OutFilePDF As String
                    ' The name is Estadistica plus Date.Now in the current culture's format with /
                    ' and : stripped; spaces and any other separators stay, and two exports within
                    ' the same second get the same name and overwrite each other.
                    OutFilePDF = My.Application.Info.DirectoryPath & "\RECURSOS\PDF\" & Replace(Replace("Estadistica" & Date.Now & ".pdf", "/", ""), ":", "")
                    PV.ExportToPdf(OutFilePDF)
                    Try
                        ' Process.Start opens the file with whatever program the shell associates
                        ' with .pdf; any failure here, not only a missing reader, gives this
                        ' message.
                        System.Diagnostics.Process.Start(OutFilePDF)
                    Catch ex As Exception
                        MessageBox.Show("No se encuentra Adobe Reader", "Exportar PDF", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Case "WORDTSTRIPMITEM"
                    Dim OutFileRTF As String
                    OutFileRTF = My.Application.Info.DirectoryPath & "\RECURSOS\DOC\" & Replace(Replace("Estadistica" & Date.Now & ".rtf", "/", ""), ":", "")
                    PV.ExportToRtf(OutFileRTF)
                    ' Unlike the PDF cases, a failure to open the RTF or XLS file falls through to
                    ' the outer catch.
                    System.Diagnostics.Process.Start(OutFileRTF)
                Case "EXCELTSTRIPMITEM"
                    Dim OutFileXLS As String
                    OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace("Estadistica" & Date.Now & ".xls", "/", ""), ":", "")
                    PV.ExportToXls(OutFileXLS)
                    System.Diagnostics.Process.Start(OutFileXLS)

                Case "EXCELGRAFICO"
                    Dim OutFileXLS As String
                    OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\XLS\" & Replace(Replace("Estadistica" & Date.Now & ".xls", "/", ""), ":", "")
                    ' The EXCELGRAFICO and PDFGRAFICO items export the chart rather than the pivot
                    ' grid, to the same folders and naming scheme.
                    Me.chartControl1.ExportToXls(OutFileXLS)
                    System.Diagnostics.Process.Start(OutFileXLS)

                Case "PDFGRAFICO"
                    Dim OutFilePDF As String
                    OutFilePDF = My.Application.Info.DirectoryPath & "\RECURSOS\PDF\" & Replace(Replace("Estadistica" & Date.Now & ".pdf", "/", ""), ":", "")
                    Me.chartControl1.ExportToPdf(OutFilePDF)
                    Try
                        System.Diagnostics.Process.Start(OutFilePDF)
                    Catch ex As Exception
                        MessageBox.Show("No se encuentra Adobe Reader", "Exportar PDF", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTbtnImprimirCuadricula_ItemClicked: " & e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the XML must be written before PV can restore from it, TMP is emptied only
    ''' after the restore, and the combos are rebuilt last from the restored fields.
    ''' </summary>
    Private Sub CMTBtnCargarDiseño_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTBtnCargarDiseño.ItemClicked
        Try

            ' The first three steps catch and show their own errors, so one failing does not stop
            ' the next; only a non-numeric item Name or an error in CamposZonaTotalizar reaches
            ' this handler's catch.
            LeerFicheroBBDD(CType(e.ClickedItem.Name, Integer))

            CargarDiseñoGrid(CType(e.ClickedItem.Name, Integer))

            ' Because TMP is emptied after every load, the next load of any layout finds no cached
            ' file and reads the blob from the database again.
            LimpiarDirectorioTMP()

            CamposZonaTotalizar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMTbtnImprimirCuadricula_ItemClicked: " & e.ClickedItem.Name.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes every file in RECURSOS\TMP, not only layout files; a missing folder or a locked file
    ''' raises and ends the loop, leaving any remaining files in place.
    ''' </summary>
    Private Sub LimpiarDirectorioTMP()
        Try
            Dim RecDirectory As New IO.DirectoryInfo(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\")
            Dim LibSFiles() As IO.FileInfo = RecDirectory.GetFiles("*.*")
            For Each LocFile As IO.FileInfo In LibSFiles
                My.Computer.FileSystem.DeleteFile(LocFile.FullName)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarDirectorioTMP", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub CargarDiseñoGrid(ByVal pIdCfgEstDiseño As Integer)
        Try
            Dim dt As New DataTable
            Dim strSQL As String
            strSQL = "SELECT idCfgEstTipoDiagrama, VerEtiquetas FROM CfgEstDiseño WHERE idCfgEstDiseño=" & pIdCfgEstDiseño & ""

            ' Restores the full layout first, so the field areas, grouping and summaries come from
            ' the XML before the chart options are applied.
            PV.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pIdCfgEstDiseño & ".xml", DevExpress.Utils.OptionsLayoutBase.FullLayout)

            dt = NGSql.EjecutarSelect(strSQL, Grid.tipoAcceso.usuario)
            ' Chart options are applied only when exactly one row matches; setting them raises the
            ' label handler and the diagram-type handler, which redraw the chart.
            If dt.Rows.Count = 1 Then
                Me.chkVerEtiquetas.Checked = CType(dt.Rows(0)(1), Boolean)
                cmbTipoDiagrama.SelectedValue = CInt(dt.Rows(0)(0))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Diseño GridPV", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Writes a layout's stored bytes to TMP as TMPDiseño_&lt;id&gt;.xml, the path CargarDiseñoGrid
    ''' restores from; an existing file is reused without a database read.
    ''' </summary>
    Private Sub LeerFicheroBBDD(ByVal pIdCfgEstDiseño As Integer)
        Try
            Dim filDatos() As Byte
            Dim Indice As Long
            Dim Nombre As String
            Nombre = My.Application.Info.DirectoryPath & "\RECURSOS\TMP\TMPDiseño_" & pIdCfgEstDiseño & ".xml"
            If Not My.Computer.FileSystem.FileExists(Nombre) Then
                ' A design id with no row makes Rows(0) raise, which ends up in this method's
                ' message box.
                filDatos = NGSql.EjecutarSelect(" SELECT DiseñoPV  FROM CfgEstDiseño  WHERE idCfgEstDiseño=" & pIdCfgEstDiseño & "", Grid.tipoAcceso.usuario).Rows(0)("DiseñoPV")
                ' UBound returns the last index, not the length. The stored blob holds one trailing
                ' zero byte more than the file (see 016 GuardarFicheroBDD), so Indice bytes are written.
                Indice = UBound(filDatos)
                Dim fsEntrada As New System.IO.FileStream(Nombre, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                ' For example, a blob of 101 bytes gives Indice 100, so bytes 0 to 99 are written.
                fsEntrada.Write(filDatos, 0, Indice)
                fsEntrada.Close()
                fsEntrada = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LeerFicheroBBDD", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

#End Region

#Region "CMB Combros"
    ''' <summary>
    ''' Lookup by name depends on a date column's field still being in PV, which holds after a
    ''' layout restore only if that layout kept the field.
    ''' </summary>
    Private Sub cmbCamposFecha_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCamposFecha.SelectedValueChanged, cmbAgrupFecha.SelectedValueChanged, cmbTipoDiagrama.SelectedValueChanged, cmbTipoSumatorio.SelectedValueChanged

        Try
            If Me.cmbCamposFecha.Items.Count > 0 Then
                ' Pivot fields were added under column.FieldName, the same text the combo holds, so the
                ' lookup by name finds the date field. This handler is shared by four combos, so
                ' any of them retargets fieldOrderDate.
                Me.fieldOrderDate = Me.PV.Fields.Item(Me.cmbCamposFecha.SelectedItem)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "cmbCamposFecha_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub TBtnVerDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnVerDatos.Click
        ' The button text doubles as the panel state. When both data and configuration are hidden,
        ' SplitContainer2.Panel1 is collapsed outright, because a SplitContainer cannot collapse
        ' both its panels at once.
        If Me.TBtnVerDatos.Text = "Ocultar Datos" Then
            Me.TBtnVerDatos.Text = "Ver Datos"
            If Me.TBtnVerConfiguracion.Text = "Ver Configuración" Then
                SplitContainer2.Panel1Collapsed = True
            Else
                Me.SplitContainer3.Panel2Collapsed = True
                Me.SplitContainer2.SplitterDistance = 100
            End If

        Else
            ' Showing data reopens the outer panel first, since it may have been collapsed when
            ' both sections were hidden.
            If SplitContainer2.Panel1Collapsed Then
                SplitContainer2.Panel1Collapsed = False
            End If
            Me.TBtnVerDatos.Text = "Ocultar Datos"
            Me.SplitContainer3.Panel2Collapsed = False
            Me.SplitContainer2.SplitterDistance = 350
        End If
    End Sub

    Private Sub TBtnVerConfiguracion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnVerConfiguracion.Click
        ' Hiding configuration collapses the outer panel if data is already hidden, else only
        ' SplitContainer3.Panel1; showing it reopens the outer panel first, as for the data
        ' button.
        If Me.TBtnVerConfiguracion.Text = "Ocultar Configuración" Then
            Me.TBtnVerConfiguracion.Text = "Ver Configuración"

            If Me.TBtnVerDatos.Text = "Ver Datos" Then
                SplitContainer2.Panel1Collapsed = True
            Else
                SplitContainer3.Panel1Collapsed = True
            End If


        Else

            If SplitContainer2.Panel1Collapsed Then
                SplitContainer2.Panel1Collapsed = False
            End If
            Me.TBtnVerConfiguracion.Text = "Ocultar Configuración"
            Me.SplitContainer3.Panel1Collapsed = False

        End If
    End Sub

    Private Sub cmbTipoDiagrama_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoDiagrama.SelectedIndexChanged

        Try
            ' SelectedValue is the diagram id, converted late-bound to a ViewType; changing the
            ' view replaces the chart's diagram, so the 3D mouse options are set again each time a
            ' 3D view is chosen.
            chartControl1.SeriesTemplate.ChangeView(Me.cmbTipoDiagrama.SelectedValue)
            If TypeOf Me.chartControl1.Diagram Is DevExpress.XtraCharts.Diagram3D Then
                Dim dia3D As DevExpress.XtraCharts.Diagram3D = CType(Me.chartControl1.Diagram, DevExpress.XtraCharts.Diagram3D)
                dia3D.RuntimeRotation = True
                dia3D.RuntimeZooming = True
                dia3D.RuntimeScrolling = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "cmbTipoDiagrama_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen grouping to the current date field and renames it. A field Fecha with the
    ''' grouping row whose Descripcion is Mes gets the caption Fecha (Mes), since item(1) is the
    ''' Descripcion column of the bound row.
    ''' </summary>
    Private Sub cmbAgrupFecha_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAgrupFecha.SelectedIndexChanged
        Try
            If Me.cmbCamposFecha.Items.Count > 0 Then
                Me.fieldOrderDate.GroupInterval = Me.cmbAgrupFecha.SelectedValue

                Me.fieldOrderDate.Caption = Me.cmbCamposFecha.SelectedItem.ToString & " (" & Me.cmbAgrupFecha.SelectedItem.item(1) & ")"

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "cmbAgrupFecha_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub cmbTipoSumatorio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoSumatorio.SelectedIndexChanged
        ' This runs only when at least one field sits in the data area and one of them is chosen;
        ' moving the chosen field out of the data area leaves none chosen.
        If Me.cmbCamposSumatorio.Items.Count > 0 Then
            If Me.cmbCamposSumatorio.SelectedItem IsNot Nothing Then
                ' The summary id is assigned as PivotSummaryType, and cells and grand totals get
                ' the custom format #,##0.00, so 1234.5 shows as 1,234.50 with the current
                ' culture's separators.
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).SummaryType = Me.cmbTipoSumatorio.SelectedValue
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Custom
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).GrandTotalCellFormat.FormatString = "#,##0.00"
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).CellFormat.FormatString = "#,##0.00"
                Me.PV.Fields.Item(Me.cmbCamposSumatorio.SelectedItem.ToString).TotalValueFormat.FormatString = "#,##0.00"
            End If
        End If
    End Sub

#End Region

    Private Sub TBtnGuardarDiseño_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnGuardarDiseño.Click
        ' The dialog receives the live PV plus the current chart type and label flag, so what it
        ' saves reflects the screen at the moment it opens.
        Dim dialogDiseño As New PREHerramientaDiseñoEstadistica.frmDiseñosEstadistica(IdConsulta, PV, NombreFormulario, IdUsuario, Me.cmbTipoDiagrama.SelectedValue, Me.chkVerEtiquetas.Checked)

        dialogDiseño.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        dialogDiseño.ShowDialog(CType(Me, IWin32Window))
        ' The menu is cleared before reloading so saved layouts are not listed twice and ones
        ' removed in the dialog disappear.
        Me.CMTBtnCargarDiseño.Items.Clear()
        CargarDiseñosPV()

    End Sub

    Private Sub TBtnCargarDiseño_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCargarDiseño.Click
        Me.CMTBtnCargarDiseño.Show(Cursor.Position)

    End Sub

    Private Sub frmEstadisticaAdvGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CamposZonaTotalizar()
        ' Index 1 raises cmbOrientacion_SelectedIndexChanged, which sets PV.ChartDataVertical to
        ' True.
        Me.cmbOrientacion.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Rebuilds the summary and date combos from scratch, clearing them first so repeated calls
    ''' after each layout load do not duplicate entries.
    ''' </summary>
    Private Sub CamposZonaTotalizar()
        Dim CampoSuma As Boolean = False
        Dim CampoFecha As Boolean = False
        Me.cmbCamposSumatorio.Items.Clear()
        Me.cmbCamposFecha.Items.Clear()
        ' Every field in the data area is listed; the last one ends selected, and its SummaryType,
        ' cast to Integer, selects the matching summary id in cmbTipoSumatorio.
        For Each campo As DevExpress.XtraPivotGrid.PivotGridField In Me.PV.Fields
            If campo.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea Then
                Me.cmbCamposSumatorio.Items.Add(campo.FieldName)
                Me.cmbCamposSumatorio.SelectedItem = campo.FieldName
                Me.cmbTipoSumatorio.SelectedValue = CInt(campo.SummaryType)
                CampoSuma = True
            End If
        Next

        Dim column As New DevExpress.XtraGrid.Columns.GridColumn
        ' Date candidates come from the grid's visible columns rather than from PV, and the last
        ' DateTime column ends selected, which retargets fieldOrderDate through the shared combo
        ' handler.
        For Each column In gridTabla.VisibleColumns
            If column.ColumnType.ToString = "System.DateTime" Then
                Me.cmbCamposFecha.Items.Add(column.FieldName)
                Me.cmbCamposFecha.SelectedItem = column.FieldName
                CampoFecha = True
            End If
        Next
        Me.lblTipoSum1.Visible = CampoSuma
        Me.lblTipoSum2.Visible = CampoSuma
        Me.lblTipoSum3.Visible = CampoSuma
        Me.cmbCamposSumatorio.Visible = CampoSuma
        Me.cmbTipoSumatorio.Visible = CampoSuma
        Me.RectSumatorio.Visible = CampoSuma
        Me.lblFechas1.Visible = CampoFecha
        Me.lblFechas2.Visible = CampoFecha
        Me.lblFechas3.Visible = CampoFecha
        Me.cmbCamposFecha.Visible = CampoFecha
        Me.cmbAgrupFecha.Visible = CampoFecha
        Me.RectFechas.Visible = CampoFecha
    End Sub

    Private Sub cmbOrientacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOrientacion.SelectedIndexChanged
        ' Index 1 makes the chart take its series from the pivot's vertical layout; any other
        ' index, including no selection, sets it to False.
        If Me.cmbOrientacion.SelectedIndex = 1 Then
            PV.ChartDataVertical = True
        Else
            PV.ChartDataVertical = False
        End If
    End Sub

    Private Sub IMAGENGrafico_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles IMAGENGrafico.DropDownItemClicked
        Dim OutFileXLS As String
        ' One variable holds the path for every image format and is opened after the Select; only
        ' opening the file is guarded, so an export error is not caught in this handler.
        Select Case e.ClickedItem.Name.ToUpper

            Case "TIFFTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\TIFF\" & Replace(Replace("Estadistica" & Date.Now & ".tiff", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Tiff)
            Case "BMPTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\BMP\" & Replace(Replace("Estadistica" & Date.Now & ".bmp", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Bmp)

            Case "JPEGTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\JPEG\" & Replace(Replace("Estadistica" & Date.Now & ".jpeg", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Jpeg)
            Case "PNGTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\PNG\" & Replace(Replace("Estadistica" & Date.Now & ".png", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Png)
            Case "GIFTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\GIF\" & Replace(Replace("Estadistica" & Date.Now & ".gif", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Gif)
            Case "EMFTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\EMF\" & Replace(Replace("Estadistica" & Date.Now & ".emf", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Emf)
            ' The item named EXITTSTRIPMITEM exports in Exif format to the RECURSOS\EXIF folder.
            Case "EXITTSTRIPMITEM"
                OutFileXLS = My.Application.Info.DirectoryPath & "\RECURSOS\EXIF\" & Replace(Replace("Estadistica" & Date.Now & ".exif", "/", ""), ":", "")
                Me.chartControl1.ExportToImage(OutFileXLS, System.Drawing.Imaging.ImageFormat.Exif)
        End Select
        Try
            System.Diagnostics.Process.Start(OutFileXLS)
        Catch ex As Exception
            MessageBox.Show("No se encuentra el programa necesario para abrir la imagen en formato " & e.ClickedItem.Text, "Exportar Gráfico " & e.ClickedItem.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
