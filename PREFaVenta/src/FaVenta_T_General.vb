' Prints the sales invoice selected in this grid form through Crystal Reports, driven by the print
' context menu. The click handler looks up the clicked item in CFGINFORME and chooses a report by
' the item's text. For the generic "Factura Venta" items it resolves a chain: invoice, then
' billing entity, then billing system type, then the report linked to that type in RlSisFactInf.
' cargarInforme then runs the resulting SQL, loads the report file and shows it as an MDI child.
' The subinforme field is shared state: the handler must set it before calling cargarInforme,
' which reads it to decide whether to fill a subreport.
Imports PREFormTablaAdvGrid
Imports NEGGeneral
Public Class FaVenta_T_General
    Inherits PREFormTablaAdvGrid.frmTabla
    ''' <summary>
    ''' Data-access object shared by every query in this form; each lookup goes through its
    ''' EjecutarSelect with SELECT_ access.
    ''' </summary>
    Private negFicha As New NEGFichas.General
    ''' <summary>
    ''' Set by the FACTURA VENTA branches and read by cargarInforme to decide whether to fill the
    ''' "kkk" subreport. Other branches do not touch it, so they keep whatever value the last
    ''' invoice-type print left.
    ''' </summary>
    Private subinforme As Boolean

#Region "Imprimir"

    ''' <summary>
    ''' tipoFormulario is set only after InitializeComponent succeeds. Any exception during
    ''' construction is shown in a message box instead of propagating, so the form can still be
    ''' created half-initialised.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        Try
            InitializeComponent()
            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            tipoFormulario = "financiero"
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The new item's Name feeds the CFGINFORME lookup and its Tag is used as the report folder.
    ''' Its text, upper-cased, matches the "ANEXO FREMAP" case of the click handler, which performs
    ''' no action.
    ''' </summary>
    Private Sub AñadirItemsContextMenu()
        Try

            Dim menuItem As New System.Windows.Forms.ToolStripMenuItem("Anexo FreMap")
            menuItem.Name = "anexofremap"
            menuItem.Tag = "anexofremap"
            CmBtnImprimir.Items.Add(menuItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "AñadirItemsContextMenu", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Each print item is resolved in three steps. Its Name selects a CFGINFORME row for this
    ''' form's idCfgCampo, the row's idCfgTipInforme chooses the branch, and the item's upper-cased
    ''' Text chooses the report family. Nothing happens when no configuration row matches, and this
    ''' handler has no Try, so exceptions raised by the lookups leave it.
    ''' </summary>
    Public Sub CmBtnImprimir_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmBtnImprimir.ItemClicked

        Dim DtRutaInforme As New DataTable
        Dim negFinanciero As New NEGFichas.Financiero
        Dim negCobros As New DraviTia.Cobros
        Dim nombreInforme, SQLValido, ordSubmenu As String

        nombreInforme = e.ClickedItem.Name
        ' The Tag is passed to cargarInforme as the report folder, so every print item needs a
        ' non-null Tag, or ToString throws here.
        ordSubmenu = e.ClickedItem.Tag.ToString()
        ' Single quotes in the item name are doubled so the name can sit inside the SQL literal.
        ' idCfgCampo comes from the base form.
        DtRutaInforme = negFicha.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='" & Replace(nombreInforme, "'", "''") & "' AND idCfgcampo=" & idCfgCampo & "", General.tipoAcceso.SELECT_)
        If DtRutaInforme.Rows.Count > 0 Then
            ' The value is compared as text. Type "1" has an empty branch, so only type "2" items
            ' print anything.
            Select Case DtRutaInforme.Rows(0)("idCfgTipInforme").ToString()
                Case "1"

                Case "2"
                    Dim nom As String
                    nom = e.ClickedItem.Text.ToUpper
                    ' The text is upper-cased first, so the capitalisation of the menu captions
                    ' does not affect matching.
                    Select Case nom
                        Case "FACTURA DAMASKA"
                            Dim tipoDamaska As String
                            Dim idFaVenta = DevolveridTablaSeleccionada()
                            ' The result is one of "CEROS", "MANUAL" or "NORMAL" and becomes a
                            ' second procedure argument.
                            tipoDamaska = DevolverTipoDamaska(idFaVenta)
                            ' The stored SQL gets the invoice id and the quoted type appended. For
                            ' a stored value "Exec P", id 15 and type CEROS, the result is "Exec P
                            ' 15, 'CEROS'".
                            SQLValido = DtRutaInforme.Rows(0)("SQLValido").ToString() + " " + DevolveridTablaSeleccionada().ToString + ", '" + tipoDamaska + "'"
                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)

                        Case "FACTURA PARACELSO", "FACTURA PRIVADO TENERIAS", "FACTURA SACYL", "FACTURA SANITARIAS", "FACTURA TRAFICO", "FACTURA EMG", "FACTURA EMG SANITARIA", "FACTURA PARTO 1", "FACTURA PARTO 2", "FACTURA MANUAL", "FACTURA PROTESIS"
                            ' These reports take only the selected invoice id. For a stored value
                            ' "Exec P" and id 15, the result is "Exec P 15".
                            SQLValido = DtRutaInforme.Rows(0)("SQLValido").ToString() + " " + DevolveridTablaSeleccionada().ToString
                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)
                        Case "FACTURA VENTA"
                            Dim DtFaVenta, DtEntidadesFacturables, DT_rutainforme As New DataTable
                            Dim idEntFacturable, idTipoFacturacion As Integer
                            ' The invoice is re-read to find its billing entity. If the id matches
                            ' no row, the final else branch reports a missing billing entity.
                            DtFaVenta = negFicha.EjecutarSelect("SELECT * FROM FaVenta WHERE idFaVenta=" + DevolveridTablaSeleccionada.ToString, General.tipoAcceso.SELECT_)
                            If DtFaVenta.Rows.Count > 0 Then
                                ' A DBNull idEntFacturable cannot convert to Integer, so the
                                ' invoice row must carry a value here.
                                idEntFacturable = DtFaVenta.Rows(0)("idEntFacturable")
                                ' The RIGHT OUTER JOIN returns the entity row even without an
                                ' EntCnfFactura configuration. The "forma de facturacion" message
                                ' therefore appears only when the entity itself is absent, and a
                                ' missing configuration arrives as DBNull in
                                ' idTipSistemaFacturacion.
                                DtEntidadesFacturables = negFicha.EjecutarSelect("SELECT EntFacturable.idEntFacturable, EntCnfFactura.idTipSistemaFacturacion " _
                                                                                 & "FROM EntCnfFactura RIGHT OUTER JOIN " _
                                                                                 & "EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable " _
                                                                                 & "WHERE EntFacturable.idEntFacturable=" + idEntFacturable.ToString, General.tipoAcceso.SELECT_)

                                If DtEntidadesFacturables.Rows.Count > 0 Then
                                    idTipoFacturacion = DtEntidadesFacturables.Rows(0)("idTipSistemaFacturacion")

                                    ' Keeps reports linked to the entity's billing system whose
                                    ' internal name starts with FacturaVenta and does not contain
                                    ' PDF. Only the first row is used, and with no ORDER BY the
                                    ' query does not fix which row that is when several match.
                                    DT_rutainforme = negFicha.EjecutarSelect("SELECT RlSisFactInf.idTipSistemaFacturacion, RlSisFactInf.idcfginforme, CfgInforme.NombreInterno, " _
                                                                                  & "CfgInforme.NombreExterno, CfgInforme.idCfgCampo, CfgInforme.RutaInforme, " _
                                                                                  & "CfgInforme.SQLValido FROM RlSisFactInf INNER JOIN " _
                                                                                  & "CfgInforme ON RlSisFactInf.idcfginforme = CfgInforme.idCfgInforme " _
                                                                                  & "WHERE (NOT (CfgInforme.NombreInterno LIKE N'%PDF%')) and (RlSisFactInf.idTipSistemaFacturacion=" + idTipoFacturacion.ToString + ") and (CfgInforme.NombreInterno LIKE N'FacturaVenta%')", General.tipoAcceso.SELECT_)
                                    If DT_rutainforme.Rows.Count > 0 Then
                                        ' The configured report name replaces the clicked item's
                                        ' name. The folder still comes from the item's Tag.
                                        nombreInforme = DT_rutainforme.Rows(0)("NombreInterno")
                                        ' Billing types 2, 7 and 8 group by diagnosis, so
                                        ' cargarInforme also fills the diagnosis subreport for
                                        ' them. For example, type 7 sets the flag and type 3
                                        ' clears it.
                                        If idTipoFacturacion = 2 Or idTipoFacturacion = 7 Or idTipoFacturacion = 8 Then    'AGRUPADO POR DIAGNOSTICO
                                            subinforme = True
                                        Else
                                            subinforme = False
                                        End If

                                        If idTipoFacturacion = 8 Then           'formtaio pdf
                                            ' Builds "Exec <procedure> <id>" from the configured
                                            ' procedure name. For procedure P and invoice 1234,
                                            ' the result is "Exec P 1234".
                                            SQLValido = "Exec " & DT_rutainforme.Rows(0)("SQLValido") & " " & DevolveridTablaSeleccionada()
                                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)
                                        Else
                                            SQLValido = "Exec " & DT_rutainforme.Rows(0)("SQLValido") & " " & DevolveridTablaSeleccionada()
                                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)
                                        End If
                                    Else
                                        ' Shown when the billing system has no matching non-PDF
                                        ' FacturaVenta report.
                                        MessageBox.Show("La forma de facturacion asociada a la entidad facturable seleccionada en la factura, no tiene un informe asociado.", "Imprimir - Informe no existe.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Else
                                    MessageBox.Show("La entidad facturable seleccionada en la factura, no definida la forma de facturacion." _
                                                   & vbNewLine & "Revise la forma de pago en: " _
                                                   & vbNewLine & " · General - Entidades Facturables - Cnf. Facturas", "Forma de facturación no definida.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Else
                                MessageBox.Show("Esta factura no tiene una entidad facturable asociada." & vbNewLine & _
                                "Seleccione una entidad facturable y guarde la factura antes de imprimir.", "Imprimir - Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        ' Follows the same resolution as FACTURA VENTA. The only difference is
                        ' that the report query keeps names containing PDF instead of excluding
                        ' them.
                        Case "FACTURA VENTA PDF"                        'PARA ENVIO POR EMAIL / WEB / FIRMA DIGITALIZADA

                            Dim DtFaVenta, DtEntidadesFacturables, DT_rutainforme As New DataTable
                            Dim idEntFacturable, idTipoFacturacion As Integer
                            DtFaVenta = negFicha.EjecutarSelect("SELECT * FROM FaVenta WHERE idFaVenta=" + DevolveridTablaSeleccionada.ToString, General.tipoAcceso.SELECT_)
                            If DtFaVenta.Rows.Count > 0 Then
                                idEntFacturable = DtFaVenta.Rows(0)("idEntFacturable")
                                DtEntidadesFacturables = negFicha.EjecutarSelect("SELECT EntFacturable.idEntFacturable, EntCnfFactura.idTipSistemaFacturacion " _
                                                                                 & "FROM EntCnfFactura RIGHT OUTER JOIN " _
                                                                                 & "EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable " _
                                                                                 & "WHERE EntFacturable.idEntFacturable=" + idEntFacturable.ToString, General.tipoAcceso.SELECT_)

                                If DtEntidadesFacturables.Rows.Count > 0 Then
                                    idTipoFacturacion = DtEntidadesFacturables.Rows(0)("idTipSistemaFacturacion")

                                    ' Same filter as the printed version except for the PDF
                                    ' condition, so each billing system can have a separate PDF
                                    ' report configured.
                                    DT_rutainforme = negFicha.EjecutarSelect("SELECT RlSisFactInf.idTipSistemaFacturacion, RlSisFactInf.idcfginforme, CfgInforme.NombreInterno, " _
                                                                                 & "CfgInforme.NombreExterno, CfgInforme.idCfgCampo, CfgInforme.RutaInforme, " _
                                                                                 & "CfgInforme.SQLValido FROM RlSisFactInf INNER JOIN " _
                                                                                 & "CfgInforme ON RlSisFactInf.idcfginforme = CfgInforme.idCfgInforme " _
                                                                                 & "WHERE (CfgInforme.NombreInterno LIKE N'%PDF%') and (RlSisFactInf.idTipSistemaFacturacion=" + idTipoFacturacion.ToString + ") and (CfgInforme.NombreInterno LIKE N'FacturaVenta%')", General.tipoAcceso.SELECT_)
                                    If DT_rutainforme.Rows.Count > 0 Then
                                        nombreInforme = DT_rutainforme.Rows(0)("NombreInterno")
                                        ' The grouped-by-diagnosis types 2, 7 and 8 need the
                                        ' subreport here as well.
                                        If idTipoFacturacion = 2 Or idTipoFacturacion = 7 Or idTipoFacturacion = 8 Then
                                            subinforme = True
                                        Else
                                            subinforme = False
                                        End If

                                        If idTipoFacturacion = 8 Then           'formtaio pdf
                                            SQLValido = "Exec " & DT_rutainforme.Rows(0)("SQLValido") & " " & DevolveridTablaSeleccionada()
                                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)
                                        Else
                                            SQLValido = "Exec " & DT_rutainforme.Rows(0)("SQLValido") & " " & DevolveridTablaSeleccionada()
                                            cargarInforme(ordSubmenu, nombreInforme, SQLValido)
                                        End If
                                    Else
                                        MessageBox.Show("La forma de facturacion asociada a la entidad facturable seleccionada en la factura, no tiene un informe asociado.", "Imprimir - Informe no existe.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Else
                                    MessageBox.Show("La entidad facturable seleccionada en la factura, no definida la forma de facturacion." _
                                                   & vbNewLine & "Revise la forma de pago en: " _
                                                   & vbNewLine & " · General - Entidades Facturables - Cnf. Facturas", "Forma de facturación no definida.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Else
                                MessageBox.Show("Esta factura no tiene una entidad facturable asociada." & vbNewLine & _
                                "Seleccione una entidad facturable y guarde la factura antes de imprimir.", "Imprimir - Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If



                        ' Matches the item added by AñadirItemsContextMenu; no action is taken for
                        ' it.
                        Case "ANEXO FREMAP"

                    End Select
            End Select
        End If

    End Sub
    ''' <summary>
    ''' No return type is declared, so the result is typed Object, although every path returns one
    ''' of three strings. A FaVentaManual row for the invoice yields "CEROS" when PrecioLinCero is
    ''' true and "MANUAL" otherwise. No row yields "NORMAL".
    ''' </summary>
    Private Function DevolverTipoDamaska(ByVal idFaVenta As Integer)
        Dim dt As New DataTable
        Try
            dt = negFicha.EjecutarSelect("SELECT * FROM FaVentaManual WHERE idFaVenta=" & idFaVenta, _
                                           General.tipoAcceso.SELECT_)
            If dt.Rows.Count > 0 Then
                ' The column value is converted to Boolean. A DBNull fails that conversion and
                ' falls into the Catch, which returns "NORMAL" after the message.
                If dt.Rows(0)("PrecioLinCero") Then
                    Return "CEROS"
                Else
                    Return "MANUAL"
                End If
            Else
                Return "NORMAL"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "DevolverTipoDamaska", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Errors fall back to the same value as "no manual row", so printing continues with
            ' the plain invoice variant.
            Return "NORMAL"
        End Try
    End Function
    ''' <summary>
    ''' rutaRPT is the folder (the menu item's Tag), nomRPT the report file name, and procedimiento
    ''' the SQL whose result feeds the main report. Any failure shows a message, and because Show is
    ''' the last step inside the Try, no viewer opens.
    ''' </summary>
    Private Sub cargarInforme(ByVal rutaRPT As String, ByVal nomRPT As String, ByVal procedimiento As String)
        Try
            Dim DtInforme As New DataTable
            Dim frmInforme As New frmReport("cob")

            frmInforme.CrystalReportViewer1.Dock = DockStyle.Fill
            ' The main data is fetched before the file is assigned, so a failing query stops the
            ' method before any report is loaded.
            DtInforme = negFicha.EjecutarSelect(procedimiento, General.tipoAcceso.SELECT_)
            ' A folder starting with "\\" is taken as a network path and used as is. Anything else
            ' is appended to the application folder, so "\Informes\" plus "FacturaVenta" gives
            ' "<appdir>\Informes\FacturaVenta". The name is concatenated with no separator or
            ' extension added.
            If Strings.Left(rutaRPT, 2) = "\\" Then
                frmInforme.reportDocument1.FileName = rutaRPT & nomRPT
            Else
                frmInforme.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString() & rutaRPT & nomRPT
            End If
            ' The main data source is set before the subreport so that both are bound when the
            ' viewer receives the document.
            frmInforme.reportDocument1.SetDataSource(DtInforme)
            If subinforme = True Then
                ' The subreport always uses this fixed procedure with the selected invoice id,
                ' whatever procedimiento was passed in. This overwrites the parameter after the
                ' main data has been bound.
                procedimiento = "Exec FacturaVentaPorPacienteyDiagnostico_Asistencia_RPT " & DevolveridTablaSeleccionada().ToString
                DtInforme = negFicha.EjecutarSelect(procedimiento, General.tipoAcceso.SELECT_)
                ' The report file must contain a subreport named "kkk" for this to succeed.
                frmInforme.reportDocument1.Subreports("kkk").SetDataSource(DtInforme)
            End If
            frmInforme.CrystalReportViewer1.ReportSource = (frmInforme.reportDocument1)
            frmInforme.CrystalReportViewer1.Visible = True
            ' The viewer opens inside the same MDI container as this grid form.
            frmInforme.MdiParent = Me.MdiParent
            frmInforme.Dock = DockStyle.Fill
            frmInforme.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "cargarInforme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub imprimirFacturaTenerias()
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resolves the invoice's billing entity and billing system the same way the FACTURA VENTA
    ''' branch does, but looks for reports whose name starts with FacturaTenerias. Any exception
    ''' ends it without a message, because its Catch is empty.
    ''' </summary>
    Private Sub imprimirFacturaTenerias2(ByVal prutaRPT As String)
        Try
            Dim DtFacturas As New DataTable
            ' Only idEntFacturable is needed, so only that column is selected. A DBNull value
            ' fails the Integer conversion two lines below and ends in the empty Catch.
            DtFacturas = negFicha.EjecutarSelect("SELECT idEntFacturable FROM FaVenta WHERE idFaVenta=" + DevolveridTablaSeleccionada.ToString, General.tipoAcceso.SELECT_)
            If DtFacturas.Rows.Count > 0 Then
                Dim idEntFacturable As Integer
                idEntFacturable = DtFacturas.Rows(0)("idEntFacturable")

                Dim DtEntidadesFacturables As New DataTable
                DtEntidadesFacturables = negFicha.EjecutarSelect(" SELECT EntFacturable.idEntFacturable, EntCnfFactura.idTipSistemaFacturacion  " _
                                                                 & "FROM EntCnfFactura RIGHT OUTER JOIN      " _
                                                                 & "EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable  " _
                                                                 & "WHERE EntFacturable.idEntFacturable=" + idEntFacturable.ToString, General.tipoAcceso.SELECT_)
                If DtEntidadesFacturables.Rows.Count > 0 Then
                    Dim idTipoFacturacion As Integer
                    idTipoFacturacion = DtEntidadesFacturables.Rows(0)("idTipSistemaFacturacion")
                    Dim DtInforme As New DataTable
                    Dim nomRPT As String
                    Dim ProcSQL As String
                    ' Non-PDF FacturaTenerias reports linked to the billing system. As elsewhere,
                    ' only the first row returned is used.
                    DtInforme = negFicha.EjecutarSelect("SELECT RlSisFactInf.idTipSistemaFacturacion, RlSisFactInf.idcfginforme, CfgInforme.NombreInterno, " _
                                                                  & "CfgInforme.NombreExterno, CfgInforme.idCfgCampo, CfgInforme.RutaInforme, " _
                                                                  & "CfgInforme.SQLValido FROM RlSisFactInf INNER JOIN " _
                                                                  & " CfgInforme ON RlSisFactInf.idcfginforme = CfgInforme.idCfgInforme " _
                                                                  & "WHERE (NOT (CfgInforme.NombreInterno LIKE N'%PDF%')) and (RlSisFactInf.idTipSistemaFacturacion=" + idTipoFacturacion.ToString + ") and " _
                                                                  & " (CfgInforme.NombreInterno LIKE N'FacturaTenerias%')", General.tipoAcceso.SELECT_)
                    If DtInforme.Rows.Count > 0 Then

                        nomRPT = DtInforme.Rows(0)("NombreInterno")
                        ' prutaRPT from the caller is the folder, and the configured internal name
                        ' is the file name.
                        cargarInforme(prutaRPT, nomRPT, ProcSQL)

                    Else
                        MessageBox.Show("La forma de facturacion asociada a la entidad facturable seleccionada en la factura, no tiene un informe asociado.", "Imprimir - Informe no existe.", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                Else
                    MessageBox.Show("La entidad facturable seleccionada en la factura, no definida la forma de facturacion." _
                                    & vbNewLine & "Revise la forma de pago en: " _
                                    & vbNewLine & " · General - Entidades Facturables - Cnf. Facturas", "Forma de facturación no definida.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Esta factura no tiene una entidad facturable asociada." & vbNewLine & _
                                "Seleccione una entidad facturable y guarde la factura antes de imprimir.", "Imprimir - Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region 'Metodos para imprimir factura

End Class
