' Validates the detail tab and the invoice header before saving, and prints a sales invoice. To
' print, it follows the invoice to its billing entity, then to that entity's billing system, then
' to the report configured for that system, and shows the result in a report viewer form. On the
' manual tab it recalculates tax and total as the base or the IVA type changes, and BtnCambio
' copies that total to the header. After a delete on that tab, the header total is recalculated
' from the header fields and saved.
Imports System
Imports System.Data
Partial Public Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    ''' <summary>
    ''' Holds the search window opened by BtnBancoPropio_Click, so the window stays referenced after
    ''' the handler returns.
    ''' </summary>
    Private FrmBuscar As PREHerramientaBuscar.FRMBuscar

    Friend WithEvents cmbfaventalin_10 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtfaventalin_3 As CLPTextBox.TextBoxEx
    Friend WithEvents text_23 As CLPTextBox.TextBoxEx
    Friend WithEvents text_21 As CLPTextBox.TextBoxEx
    Friend WithEvents text_13 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' Despite its name this is a combo box; its SelectedValue is used as the idTipIva key both in
    ''' header validation and in the recalculation after a delete.
    ''' </summary>
    Friend WithEvents text_17 As CLPComboBox.ComboBoxEx

    ''' <summary>
    ''' Runs only when the related tab is FAVENTALIN; any other tab passes with True. Every missing
    ''' field adds one line to a single warning, so the user sees all gaps at once. If an exception
    ''' is caught, the function ends without a Return and so yields False.
    ''' </summary>
    Public Overrides Function validarDatosTab() As Boolean
        Try
            Dim mensajeError As String
            Dim retornoValidar As Boolean = True
            Dim nombretabla As String = tablaRel.ToString.ToUpper
            If nombretabla = "FAVENTALIN" Then
                ' An empty value is replaced with "-1" before validation, so this field never
                ' blocks the save and is stored with "-1" as its placeholder.
                If txtfaventalin_3.Text = "" Then txtfaventalin_3.Text = "-1"
                If cmbfaventalin_14.SelectedValue Is Nothing Then
                    mensajeError = mensajeError + "     - Estado Línea " & vbCrLf
                    retornoValidar = False
                End If
                If cmbfaventalin_10.SelectedValue Is Nothing Then
                    mensajeError = mensajeError + "     - Iva " & vbCrLf
                    retornoValidar = False
                End If

                If retornoValidar = False Then
                    MessageBox.Show("Para poder continuar complete la siguiente información: " & vbCrLf & mensajeError, "Validar datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    retornoValidar = False
                End If
            End If
            Return retornoValidar

        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatosTab", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Stores its result in validarCABECERA as well as returning it, so code reading that field
    ''' sees the outcome of the latest header check. Each missing item adds a line to one combined
    ''' warning.
    ''' </summary>
    Public Overrides Function validarDatosCabecera() As Boolean
        Try
            Dim mensajeError As String
            validarCABECERA = True
            If text_3.Text = "" Then
                mensajeError = mensajeError + "     - Entidad Facturable " & vbCrLf
                validarCABECERA = False
            End If
            ' "-1" counts as empty here because it is the placeholder value, so a selection that
            ' was cleared is still reported as missing.
            If text_4.Text = "" Or text_4.Text = "-1" Then
                mensajeError = mensajeError + "     - Domicilio " & vbCrLf 'Domicilio
                validarCABECERA = False
            End If
            If text_26.Text = "" Or text_26.Text = "-1" Then
                mensajeError = mensajeError + "     - Banco " & vbCrLf 'Banco
                validarCABECERA = False
            End If
            If text_10.SelectedValue Is Nothing Then
                mensajeError = mensajeError + "     - Estado Factura " & vbCrLf
                validarCABECERA = False
            End If
            If text_11.SelectedValue Is Nothing Then
                mensajeError = mensajeError + "     - Forma de Pago " & vbCrLf
                validarCABECERA = False
            End If
            If text_17.SelectedValue Is Nothing Then
                mensajeError = mensajeError + "     - Iva " & vbCrLf
                validarCABECERA = False
            End If
            If text_29.SelectedValue Is Nothing Then
                mensajeError = mensajeError + "     - IRPF " & vbCrLf
                validarCABECERA = False
            End If
            If validarCABECERA = False Then
                MessageBox.Show("Para poder continuar complete la siguiente infromación : " & vbCrLf & mensajeError, "Datos Incompletos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Return validarCABECERA

        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' The clicked menu item supplies the report's internal name (Name) and its folder (Tag). Only
    ''' a CFGINFORME row of type "2" leads to printing; type "1", an unknown type or an unrecognised
    ''' item text does nothing. Both invoice cases follow the same chain: invoice, then billing
    ''' entity, then billing system, then report. They differ only in whether report names
    ''' containing "PDF" are required or excluded.
    ''' </summary>
    Public Sub CmBtnImprimir_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim NegFic As New NEGFichas.Financiero
        Dim NegCobros As New DraviTia.Cobros
        Dim Tabla As New DataTable
        Dim NomInterno As String = e.ClickedItem.Name
        Dim SQLValido As String
        Dim RutaInforme As String = e.ClickedItem.Tag.ToString
        ' Single quotes in the item name are doubled so the name can sit inside the SQL string
        ' literal.
        Tabla = NegFicha.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='" & Replace(NomInterno, "'", "''") & "' AND idCfgcampo=" & idCfgCampo & "", Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
        If Tabla.Rows.Count > 0 Then
            Select Case Tabla.Rows(0)("idCfgTipInforme").ToString
                Case "1"
                Case "2"
                    Select Case e.ClickedItem.Text.ToUpper
                        Case "FACTURA VENTA"
                            Dim TableFactura As New DataTable
                            TableFactura = NegFicha.EjecutarSelect("SELECT * FROM FaVenta WHERE idFaVenta=" & idTabla, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                            If TableFactura.Rows.Count > 0 Then
                                Dim intIdEntFacturable As Integer = TableFactura.Rows(0)("idEntFacturable")
                                Dim TableEntFacturable As New DataTable
                                ' The RIGHT OUTER JOIN returns the entity row even when it has no
                                ' EntCnfFactura configuration, so the message about an undefined
                                ' billing system appears only when the entity row itself is
                                ' missing.
                                TableEntFacturable = NegFicha.EjecutarSelect("SELECT EntFacturable.idEntFacturable, EntCnfFactura.idTipSistemaFacturacion FROM EntCnfFactura RIGHT OUTER JOIN EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable WHERE EntFacturable.idEntFacturable=" & intIdEntFacturable, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                                If TableEntFacturable.Rows.Count > 0 Then
                                    Dim intFormaFacturacion As Integer = TableEntFacturable.Rows(0)("idTipSistemaFacturacion")
                                    Dim TableInformesAsociados As New DataTable
                                    ' Keeps reports whose internal name starts with "FacturaVenta"
                                    ' and does not contain "PDF", limited to the entity's billing
                                    ' system; if several match, only the first row is used.
                                    TableInformesAsociados = NegFicha.EjecutarSelect("SELECT RlSisFactInf.idTipSistemaFacturacion, RlSisFactInf.idcfginforme, CfgInforme.NombreInterno, CfgInforme.NombreExterno, CfgInforme.idCfgCampo, CfgInforme.RutaInforme, CfgInforme.SQLValido FROM RlSisFactInf INNER JOIN CfgInforme ON RlSisFactInf.idcfginforme = CfgInforme.idCfgInforme WHERE (NOT (CfgInforme.NombreInterno LIKE N'%PDF%')) and (RlSisFactInf.idTipSistemaFacturacion=" & intFormaFacturacion & ") and (CfgInforme.NombreInterno LIKE N'FacturaVenta%')", Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                                    If TableInformesAsociados.Rows.Count > 0 Then
                                        NomInterno = TableInformesAsociados.Rows(0)("NombreInterno")
                                        ' Builds a procedure call from the configured procedure
                                        ' name and the current record id; with SQLValido
                                        ' "PFactura" and idTabla 15 the call is "Exec PFactura
                                        ' 15".
                                        SQLValido = "Exec " & TableInformesAsociados.Rows(0)("SQLValido") & " " & idTabla
                                        ' The folder comes from the clicked item's Tag, not from
                                        ' the RutaInforme column, while the file name is the
                                        ' NombreInterno of the matched report row.
                                        cargarInforme(RutaInforme, NomInterno, SQLValido)
                                    Else
                                        MessageBox.Show("La forma de facturacion asociada a la entidad facturable seleccionada en la factura, no tiene un informe asociado.", "Imprimir - Informe no existe.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Else
                                    MessageBox.Show("La entidad facturable seleccionada en la factura, no definida la forma de facturacion." & vbCrLf & "Revise la forma de pago en: " & vbCrLf & " · General - Entidades Facturables - Cnf. Facturas", "Forma de facturación no definida.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If

                            Else
                                MessageBox.Show("Esta factura no tiene una entidad facturable asociada." & vbCrLf & "Seleccione una entidad facturable y guarde la factura antes de imprimir.", "Imprimir - Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                        Case "FACTURA VENTA PDF"
                            Dim TableFactura As New DataTable
                            TableFactura = NegFicha.EjecutarSelect("SELECT * FROM FaVenta WHERE idFaVenta=" & idTabla, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                            If TableFactura.Rows.Count > 0 Then
                                Dim intIdEntFacturable As Integer = TableFactura.Rows(0)("idEntFacturable")
                                Dim TableEntFacturable As New DataTable
                                TableEntFacturable = NegFicha.EjecutarSelect("SELECT EntFacturable.idEntFacturable, EntCnfFactura.idTipSistemaFacturacion FROM EntCnfFactura RIGHT OUTER JOIN EntFacturable ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable WHERE EntFacturable.idEntFacturable=" & intIdEntFacturable, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                                If TableEntFacturable.Rows.Count > 0 Then
                                    Dim intFormaFacturacion As Integer = TableEntFacturable.Rows(0)("idTipSistemaFacturacion")
                                    Dim TableInformesAsociados As New DataTable
                                    ' Unlike the plain invoice case, this query requires "PDF" in
                                    ' the report's internal name.
                                    TableInformesAsociados = NegFicha.EjecutarSelect("SELECT RlSisFactInf.idTipSistemaFacturacion, RlSisFactInf.idcfginforme, CfgInforme.NombreInterno, CfgInforme.NombreExterno, CfgInforme.idCfgCampo, CfgInforme.RutaInforme, CfgInforme.SQLValido FROM RlSisFactInf INNER JOIN CfgInforme ON RlSisFactInf.idcfginforme = CfgInforme.idCfgInforme WHERE (CfgInforme.NombreInterno LIKE N'%PDF%') and (RlSisFactInf.idTipSistemaFacturacion=" & intFormaFacturacion & ") and (CfgInforme.NombreInterno LIKE N'FacturaVenta%')", Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                                    If TableInformesAsociados.Rows.Count > 0 Then
                                        NomInterno = TableInformesAsociados.Rows(0)("NombreInterno")
                                        SQLValido = "Exec " & TableInformesAsociados.Rows(0)("SQLValido") & " " & idTabla
                                        cargarInforme(RutaInforme, NomInterno, SQLValido)
                                    Else
                                        MessageBox.Show("La forma de facturacion asociada a la entidad facturable seleccionada en la factura, no tiene un informe asociado.", "Imprimir - Informe no existe.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                Else
                                    MessageBox.Show("La entidad facturable seleccionada en la factura, no definida la forma de facturacion." & vbCrLf & "Revise la forma de pago en: " & vbCrLf & " · General - Entidades Facturables - Cnf. Facturas", "Forma de facturación no definida.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If

                            Else
                                MessageBox.Show("Esta factura no tiene una entidad facturable asociada." & vbCrLf & "Seleccione una entidad facturable y guarde la factura antes de imprimir.", "Imprimir - Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                    End Select
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Runs the procedure call, binds the returned table as the report's data source and opens the
    ''' viewer as an MDI child of this form's parent. It depends on the caller passing a complete
    ''' "Exec" statement and a folder that ends with a path separator.
    ''' </summary>
    Private Sub cargarInforme(ByVal rutaRPT As String, ByVal nomRPT As String, ByVal procedimiento As String)
        Dim Tabla As New DataTable
        Dim frmReport As New PREFormTablaAdvGrid.frmReport("cob")
        frmReport.CrystalReportViewer1.Dock = DockStyle.Fill ' asigno un valor del enumerado System.Windows.Forms.DockStyle

        Tabla = NegFicha.EjecutarSelect(procedimiento, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
        ' A path that starts with "\\" is a network share and is used as is. Any other path is
        ' appended directly to the application folder, so "\Informes\" plus "FacturaVentaA4.rpt"
        ' becomes the application folder followed by "\Informes\FacturaVentaA4.rpt".
        If Microsoft.VisualBasic.Left(rutaRPT, 2) = "\\" Then 'Si es una ruta servidor
            frmReport.reportDocument1.FileName = rutaRPT & nomRPT
        Else 'Si es una ruta local relativa de la aplicación'
            frmReport.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & rutaRPT & nomRPT
        End If

        frmReport.reportDocument1.SetDataSource(Tabla)
        frmReport.CrystalReportViewer1.ReportSource = frmReport.reportDocument1

        frmReport.CrystalReportViewer1.Visible = True
        frmReport.MdiParent = Me.MdiParent
        frmReport.Dock = DockStyle.Fill
        frmReport.Show()
    End Sub
    Private Sub BtnBancoPropio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBancoPropio.Click
        ' Opens the search tool with the PBuscar_BancoPropio procedure, passing the button's Tag,
        ' the tab control and "faventaanexo" as context for the bank that is picked.
        Me.FrmBuscar = New PREHerramientaBuscar.FRMBuscar("EXEC PBuscar_BancoPropio", BtnBancoPropio.Tag, JTab, "faventaanexo", Nothing)
        NegGeneral.AbrirVentana(Me.FrmBuscar, Me, 1)
    End Sub

    ''' <summary>
    ''' Editing the base amount and changing the IVA type both trigger the same recalculation, so
    ''' the tax and total fields always reflect the latest of the two.
    ''' </summary>
    Private Sub txtfaventamanual_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfaventamanual_2.TextChanged
        recalcularDranerel()
    End Sub

    Private Sub cmbfaventamanual_3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbfaventamanual_3.SelectedIndexChanged
        recalcularDranerel()
    End Sub

    ''' <summary>
    ''' Does nothing while the base amount is empty. Otherwise it looks up the IVA percentage,
    ''' writes the tax into txtfaventamanual_4 and the base plus tax into txtfaventamanual_5. For
    ''' example, a base of 200 with ValorReal 21 gives a tax of 42 and a total of 242. Non-numeric
    ''' text makes CDbl throw, and the error is shown in a message box.
    ''' </summary>
    Private Sub recalcularDranerel()
        Try
            If txtfaventamanual_2.Text <> "" Then
                Dim dtIva As New DataTable
                ' The combo's selected value is the idTipIva key.
                Dim idTipIva As Integer = cmbfaventamanual_3.SelectedValue
                dtIva = NegFicha.EjecutarSelect("SELECT * FROM TipIva WHERE idTipIva=" & idTipIva, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                Dim valorIva As Double
                If dtIva.Rows.Count > 0 Then
                    valorIva = dtIva.Rows(0)("ValorReal")
                Else
                    valorIva = 0 'Si no hay valor de IVA seleccionado es un 0
                End If
                Dim totalIva As Double = valorIva * CDbl(txtfaventamanual_2.Text) / 100
                txtfaventamanual_4.Text = totalIva
                Dim totalFactura As Double = totalIva + CDbl(txtfaventamanual_2.Text)
                txtfaventamanual_5.Text = totalFactura
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "recalcularDranerel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the total calculated on the manual tab into the header total field text_23, so the
    ''' user decides when the header takes over that value.
    ''' </summary>
    Private Sub BtnCambio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCambio.Click
        Try
            text_23.Text = txtfaventamanual_5.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnCambio_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only when the related tab is FAVENTAMANUAL. After the delete it recomputes the header
    ''' from the current header fields and the IVA rate, then saves the form so the stored header
    ''' matches the remaining lines.
    ''' </summary>
    Private Sub TBtnEliminar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            Dim nombretabla As String = tablaRel.ToString.ToUpper
            If nombretabla = "FAVENTAMANUAL" Then
                Dim dtIva As New DataTable
                dtIva = NegFicha.EjecutarSelect("SELECT * FROM TipIva WHERE idTipIva=" & text_17.SelectedValue, Global.NEGGeneral.General.tipoAcceso.ACCESO_EJECUCION)
                Dim valorIva As Double
                If dtIva.Rows.Count > 0 Then
                    valorIva = dtIva.Rows(0)("ValorReal")
                Else
                    valorIva = 0 'Si no hay valor de IVA seleccionado es un 0
                End If
                Dim recalculoCabecera As New DataTable
                ' Every header field passed here must hold numeric text, because CDbl on an empty
                ' or non-numeric value throws and the save below is then skipped.
                recalculoCabecera = NegFichaFin.CalcularCabeceraFinanciero(CDbl(text_13.Text), CDbl(text_14.Text), valorIva, CDbl(text_19.Text), CDbl(text_21.Text), CDbl(text_27.Text))
                If recalculoCabecera.Rows.Count > 0 Then
                    ' Column index 7 of the first returned row is taken as the new total; if no
                    ' row comes back, neither text_23 nor the stored data changes.
                    Dim total As Double = CDbl(recalculoCabecera.Rows(0)(7))
                    text_23.Text = total
                    NegFichaFin.GrabarDatos(idTabla, "text", NegGeneral.DameNombres(Name, Global.NEGGeneral.General.tipNombre.ES_NOMBRE_BD), "campopadre", SplitContainer4, Name.ToString, Panel1)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEliminar_Click_1", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
