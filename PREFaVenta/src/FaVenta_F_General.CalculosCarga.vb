' Loads and recalculates the header and line fields of a sales-invoice form. On load it checks for
' a default counter and, when text_3 has a value, sets which IVA selector is usable and shows the
' invoice's accounting status and bank type. The address, bank and annex loaders choose between
' patient tables and billing-entity tables from a Boolean flag, build SELECT text from those table
' names, and write the first returned row into the form's text boxes, using "-1" where no id
' applies. Line and header amounts are computed by NegFichaFin from the text boxes and written
' back, and the annex loader ends by running the header calculation, which does nothing until
' FormularioCargado is True. NGFaVenta is rebuilt from text_3.Text before it is used in some of
' these methods.
Imports PREFormFichaFinanciero.FormFichaFinanciero
Imports PREHerramientaBuscar
Imports NEGFaVenta
Imports NEGFichas
Imports CLPTextBox
Imports PREFormTablaAdvGrid.FRMTablaAdvGrid
Imports PREFormTablaTipo.FRMTablaTipo

Partial Public Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero


    ''' <summary>
    ''' Reads the invoice row for idTabla, then sets the text_32 check box from CONTABILIZADO. When
    ''' PACIENTEPRIVADO is not null it looks up the bank type description and the payment
    ''' information. Only row 0 is read, so an empty result throws, and the catch shows the message.
    ''' </summary>
    Private Sub EfectosFacturaVentaEnLaCarga()
        Dim dtSql As New DataTable
        Try
            'Primero comprobamos el estado de Contabilizada o no
            NGFaVenta = New NEGFaVenta.General(Me.text_3.Text)
            dtSql = NGFaVenta.ObtenerInformacionFactura(Me.idTabla)
            ' This is the default caption. It is replaced below only when CONTABILIZADO is not
            ' null, so a null value keeps this caption and the current Checked state.
            Me.text_32.Text = "Contabilizado"


            If Not IsDBNull(dtSql.Rows(0).Item("CONTABILIZADO")) Then
                If dtSql.Rows(0).Item("CONTABILIZADO") Then
                    Me.text_32.Checked = True
                    Me.text_32.Text = "CONTABILIZADA"
                    Me.text_32.BackColor = Color.Red
                    Me.text_32.ForeColor = Color.White
                ElseIf dtSql.Rows(0).Item("CONTABILIZADO") = False Then
                    Me.text_32.Checked = False
                    Me.text_32.Text = "Sin Contabilizar"
                    Me.text_32.BackColor = Color.Transparent
                    Me.text_32.ForeColor = Color.Black
                End If

            End If

            If Not IsDBNull(dtSql.Rows(0).Item("PACIENTEPRIVADO")) Then
                Dim strTabla As String
                Dim IDbanco As Integer
                ' The chosen table name also forms the key column. For example, PACBANCO with
                ' IDbanco 7 gives "WHERE (IDPACBANCO = 7)".
                If dtSql.Rows(0).Item("PACIENTEPRIVADO") Then
                    strTabla = "PACBANCO"
                End If
                If dtSql.Rows(0).Item("PACIENTEPRIVADO") = False Then
                    strTabla = "ENTBANCO"
                End If

                ' IDBANCO is copied out before dtSql is replaced by the next query. A null IDBANCO
                ' fails the Integer conversion and ends up in the catch.
                IDbanco = dtSql.Rows(0).Item("IDBANCO")
                dtSql.Columns.Clear()
                'Obtenemos el tipo de banco
                dtSql = NegFicha.EjecutarSelect(" SELECT      TIPBANCO.DESTIPBANCO  " & _
                                             "FROM " & strTabla & " LEFT OUTER JOIN       TIPBANCO ON " & strTabla & ".IDTIPBANCO = TIPBANCO.IDTIPBANCO  " & _
                                             "WHERE      (ID" & strTabla & " = " & IDbanco & ")")
                ' When no bank row is found, text_39 keeps whatever it already showed.
                If dtSql.Rows.Count > 0 Then
                    Me.text_39.Text = dtSql.Rows(0).Item("DESTIPBANCO")
                End If

                'Aprovechamos y obtenemos la informacion del pago
                If Me.text_33.Text <> "-1" Then
                    Me.text_40.Text = NGFaVenta.ObtenerInformacionPaciente(Me.text_33.Text)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EfectosFacturaVentaEnLaCarga", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the default billing address (idTipDomicilio = 3 and Predeterminado = 1) and the
    ''' default bank of a patient or billing entity. For example, pEsEntidadFinanaciera True with id
    ''' 12 filters on "EntDomicilio.idEntFacturable = 12". Each missing record shows its own message
    ''' but does not stop the other query.
    ''' </summary>
    Private Sub CargarInformacionDomicilioBanco(ByVal pidTablaPrincipal As Integer, ByVal pEsEntidadFinanaciera As Boolean)
        Dim strTablaDomicilio As String = "PacDomicilio"
        Dim strTablaBanco As String = "PacBanco"
        Dim strTablaPrincipal As String = "Paciente"
        Dim dtSql As New DataTable
        Dim tableControl As New Object

        Try
            'Si en la ficha que estamos trabajando existe combo o textos de tipo entidadfinacieras ponemos los id de las tablas adecuadas
            If pEsEntidadFinanaciera Then strTablaPrincipal = "EntFacturable" : strTablaDomicilio = "EntDomicilio" : strTablaBanco = "EntBanco"

            'Cargamos los domicilios 
            dtSql = NegFicha.EjecutarSelect(" SELECT " & strTablaDomicilio & ".*, " & _
                                            "        TipProvincia.DesTipProvincia " & _
                                            " FROM " & strTablaDomicilio & _
                                            " Left Outer Join       TipProvincia ON TipProvincia.idTipProvincia = " & strTablaDomicilio & ".idTipProvincia " & _
                                            " WHERE    " & strTablaDomicilio & ".id" & strTablaPrincipal & " = " & pidTablaPrincipal & " AND    idTipDomicilio = 3 AND Predeterminado = 1")

            'Limpiamos previamente todo los textbox que se relacionen con este tabla
            For Each tableControl In Me.SplitContainer4.Panel2.Controls
                If TypeOf tableControl Is TextBoxEx Then
                    If Not CType(tableControl, TextBoxEx).CbBuscarEntidad = "" Then
                        If CType(tableControl, TextBoxEx).CbBuscarEntidad.ToUpper = "CLIDOMICILIOFACT" Then
                            CType(tableControl, TextBoxEx).Text = ""
                        End If
                    End If
                End If
            Next

            'Cargamos los domicilios 
            Me.text_4.Text = "-1"
            ' If several default addresses match, only the first row is used.
            If dtSql.Rows.Count > 0 Then
                Me.text_5.Text = dtSql.Rows(0).Item("Domicilio").ToString
                Me.text_4.Text = dtSql.Rows(0).Item(0).ToString
                Me.text_6.Text = dtSql.Rows(0).Item("Poblacion").ToString
                Me.text_8.Text = dtSql.Rows(0).Item("CP").ToString
                Me.text_7.Text = dtSql.Rows(0).Item("DesTipProvincia").ToString
            Else
                MessageBox.Show("La Entidad Facturable o el Paciente que ha seleccionado no tienen ningun domicilio de Facturación", "Entidad Financiera", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

            dtSql.Columns.Clear()
            dtSql = NegFicha.EjecutarSelect(" SELECT " & strTablaBanco & ".*,  " & _
                                            "      TipBanco.DesTipBanco " & _
                                            " FROM  " & strTablaBanco & " LEFT OUTER JOIN       TipBanco ON TipBanco.idTipBanco = " & strTablaBanco & ".idTipBanco " & _
                                               " WHERE    " & strTablaBanco & ".id" & strTablaPrincipal & " = " & pidTablaPrincipal & " AND    Predeterminado=1 ")

            ' Both bank fields are reset before the result is checked, so the previous bank never
            ' stays displayed.
            Me.text_26.Text = "-1"
            Me.text_39.Text = ""
            If dtSql.Rows.Count > 0 Then
                ' text_26 takes the first column of the first bank row.
                Me.text_26.Text = dtSql.Rows(0).Item(0).ToString
                Me.text_39.Text = dtSql.Rows(0).Item("DesTipBanco").ToString
            Else
                MessageBox.Show("La Entidad Facturable o el Paciente que ha seleccionado no tienen ningun banco como predeterminado", "Entidad Financiera", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformacionEntidadFacturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the header TextBoxEx fields whose CbBuscarEntidad is one of four search types,
    ''' compared in upper case. It then zeroes text_21 and text_27, which CalculoDatosCabecera reads
    ''' as inputs and CargarInformacionEntidadAnexo fills from the payment condition.
    ''' </summary>
    Private Sub LimpiarCajasCabecera()
        Dim control As New Object

        'Limpiamos previamente todo los textbox que se relacionen con este tabla
        For Each control In Me.SplitContainer4.Panel2.Controls
            If TypeOf control Is TextBoxEx Then
                If Not CType(control, TextBoxEx).CbBuscarEntidad = "" Then
                    If CType(control, TextBoxEx).CbBuscarEntidad.ToUpper = "CLIDOMICILIOFACT" Then
                        CType(control, TextBoxEx).Text = ""
                    ElseIf CType(control, TextBoxEx).CbBuscarEntidad.ToUpper = "TIPDIAPAGO" Then
                        CType(control, TextBoxEx).Text = ""
                    ElseIf CType(control, TextBoxEx).CbBuscarEntidad.ToUpper = "CNPAGO" Then
                        CType(control, TextBoxEx).Text = ""
                    ElseIf CType(control, TextBoxEx).CbBuscarEntidad.ToUpper = "PACIENTE" Then
                        CType(control, TextBoxEx).Text = ""
                    End If
                End If
            End If
        Next
        ' Assigning the Integer 0 to Text stores the string "0".
        Me.text_21.Text = 0
        Me.text_27.Text = 0

    End Sub

    ''' <summary>
    ''' Returns True only when text_2 is not empty, the invoice configuration has at least one row
    ''' and its idTipAplicacionIVA equals 1. Every other case, including an exception, returns False
    ''' because the return value is set to False first. Load uses the result to disable the header
    ''' IVA combo, and the Edit and New buttons use it to enable the line IVA combo.
    ''' </summary>
    Private Function ComprobarFacturacionIVAPorLinea() As Boolean
        ComprobarFacturacionIVAPorLinea = False
        Dim bResultado As Boolean = False
        Try

            If Me.text_2.Text = "" Then Exit Function

            NGFaVenta = New NEGFaVenta.General(Me.text_3.Text)

            If NGFaVenta.ObtenerConfiguracionFactura().Rows.Count < 1 Then Exit Function

            If NGFaVenta.ObtenerConfiguracionFactura().Rows(0).Item("idTipAplicacionIVA") = 1 Then
                bResultado = True
            End If

            ' Devolvemos el resultado
            ComprobarFacturacionIVAPorLinea = bResultado

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ComprobarFacturacionIVA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Sends the values of txtfaventalin_5, 6 and 8, plus column 2 of the row selected in
    ''' cmbfaventalin_10, to CalcularLineaFinanciero. It writes the returned SUBTOTAL, DESCEUROS,
    ''' IVAEUROS and TOTALLINEA into fields 7, 9, 11 and 12.
    ''' </summary>
    Private Sub CalcularDatosLinea()
        Dim dtSql As New DataTable
        Try
            'chequeamos el decuento 
            If Me.txtfaventalin_5.Text = "" Then Me.txtfaventalin_5.Text = 0
            ' Empty fields become "0" so every value passed on is numeric text. Fields 7, 9, 11
            ' and 12 are outputs, so zeroing them only matters if the calculation then fails.
            If Me.txtfaventalin_6.Text = "" Then Me.txtfaventalin_6.Text = 0
            If Me.txtfaventalin_7.Text = "" Then Me.txtfaventalin_7.Text = 0
            If Me.txtfaventalin_8.Text = "" Then Me.txtfaventalin_8.Text = 0
            If Me.txtfaventalin_9.Text = "" Then Me.txtfaventalin_9.Text = 0
            If Me.txtfaventalin_11.Text = "" Then Me.txtfaventalin_11.Text = 0
            If Me.txtfaventalin_12.Text = "" Then Me.txtfaventalin_12.Text = 0

            'Bases Imponibles
            dtSql = Me.NegFichaFin.CalcularLineaFinanciero(txtfaventalin_5.Text, txtfaventalin_6.Text, txtfaventalin_8.Text, Me.cmbfaventalin_10.SelectedItem(2), NEGFichas.Financiero.Entidad.Factura)

            Me.txtfaventalin_7.Text = dtSql.Rows(0).Item("SUBTOTAL")
            Me.txtfaventalin_9.Text = dtSql.Rows(0).Item("DESCEUROS")
            Me.txtfaventalin_11.Text = dtSql.Rows(0).Item("IVAEUROS")
            Me.txtfaventalin_12.Text = dtSql.Rows(0).Item("TOTALLINEA")


        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularDatosLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Skipped entirely while FormularioCargado is False, so calls made while the form is loading
    ''' leave the header totals unchanged.
    ''' </summary>
    Private Sub CalculoDatosCabecera()
        Dim dtSql As New DataTable

        'chequeamos el decuento 
        If FormularioCargado = True Then
            Try
                ' The subtotal is recalculated from the FaVentaLin rows of idTabla, not taken from
                ' text_13, which is overwritten below.
                Dim dbSubtotal As Double = Me.NegFichaFin.CalcularSubTotalFactura("FaVenta", "FaVentaLin", Me.idTabla)

                ' Empty header fields are set to "0" before the calculation. The combos text_17
                ' and text_29 get no such default, and an empty selection in them throws.
                If Me.text_13.Text = "" Then Me.text_13.Text = 0
                If Me.text_14.Text = "" Then Me.text_14.Text = 0
                If Me.text_15.Text = "" Then Me.text_15.Text = 0
                If Me.text_16.Text = "" Then Me.text_16.Text = 0
                If Me.text_18.Text = "" Then Me.text_18.Text = 0
                If Me.text_19.Text = "" Then Me.text_19.Text = 0
                If Me.text_20.Text = "" Then Me.text_20.Text = 0
                If Me.text_21.Text = "" Then Me.text_21.Text = 0
                If Me.text_23.Text = "" Then Me.text_23.Text = 0
                If Me.text_22.Text = "" Then Me.text_22.Text = 0
                If Me.text_27.Text = "" Then Me.text_27.Text = 0
                If Me.text_28.Text = "" Then Me.text_28.Text = 0
                If Me.text_29.Text = "" Then Me.text_29.Text = 0
                If Me.text_30.Text = "" Then Me.text_30.Text = 0
                If Me.text_31.Text = "" Then Me.text_31.Text = 0

                ' The inputs are the line subtotal, text_14, column 2 of text_17, text_19,
                ' text_21, text_27 and column 2 of text_29. All other header amount fields are
                ' overwritten from the returned row.
                dtSql = Me.NegFichaFin.CalcularCabeceraFinanciero(dbSubtotal, Me.text_14.Text, Me.text_17.SelectedItem(2), Me.text_19.Text, Me.text_21.Text, Me.text_27.Text, Me.text_29.SelectedItem(2))

                Me.text_13.Text = dtSql.Rows(0).Item("SUBTOTAL")
                Me.text_15.Text = dtSql.Rows(0).Item("DESCEUROS")
                Me.text_16.Text = dtSql.Rows(0).Item("BASEIMPONIBLE")
                Me.text_18.Text = dtSql.Rows(0).Item("IVAEUROS")
                Me.text_28.Text = dtSql.Rows(0).Item("PROPAGOEUROS")
                Me.text_22.Text = dtSql.Rows(0).Item("RFEUROS")
                Me.text_23.Text = dtSql.Rows(0).Item("TOTALCAB")
                Me.text_20.Text = dtSql.Rows(0).Item("REEUROS")
                Me.text_30.Text = dtSql.Rows(0).Item("IRPFEUROS")
                Me.text_31.Text = dtSql.Rows(0).Item("TOTALSINRETENCION")

            Catch ex As Exception
                MessageBox.Show(ex.Message, "CalculoDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads the first annex row of a patient or billing entity into payment form, IVA type,
    ''' payment condition and payment day. It then fills in their descriptions and recalculates the
    ''' header totals.
    ''' </summary>
    Private Sub CargarInformacionEntidadAnexo(ByVal pidTablaPrincipal As Integer, ByVal pEsEntidadFinanaciera As Boolean)
        Dim strTablaAnexo As String = "PacAnexo"
        Dim strTablaPrincipal As String = "Paciente"
        Dim dtSql As New DataTable

        Try
            If pEsEntidadFinanaciera Then strTablaAnexo = "EntAnexo"

            'Si en la ficha que estamos trabajando existe combo o textos de tipo entidadfinacieras ponemos los id de las tablas adecuadas
            If pEsEntidadFinanaciera Then strTablaPrincipal = "EntFacturable"

            'Cargamos los anexos 
            dtSql = NegFicha.EjecutarSelect(" SELECT " & strTablaAnexo & ".* " & _
                                            " FROM " & strTablaAnexo & "  WHERE    " & strTablaAnexo & ".id" & strTablaPrincipal & " = " & pidTablaPrincipal)

            If dtSql.Rows.Count > 0 Then

                ' The ids are converted to strings before being assigned to SelectedValue and
                ' Text.
                Me.text_11.SelectedValue = dtSql.Rows(0).Item("idTipFormaPago").ToString
                Me.text_17.SelectedValue = dtSql.Rows(0).Item("idTipIva").ToString
                Me.text_12.Text = dtSql.Rows(0).Item("idCnPago").ToString

                Me.text_24.Text = dtSql.Rows(0).Item("idTipDiaPago").ToString ' para calcular la fecha de vencimiento factura/recibo

                'Descripcion del dia de pago
                Dim dtDiaPago As DataTable = If(Me.text_24.Text = "", New DataTable, NGFaVenta.ObtenerDescripcionDiaPago(Me.text_24.Text))
                If dtDiaPago.Rows.Count > 0 Then
                    Me.text_38.Text = dtDiaPago.Rows(0).Item("DesTipDiaPago")
                Else
                    Me.text_38.Text = ""
                End If


                'Descripcion de la condición de pago
                dtSql = Me.NegFichaFin.DescripcionCondicionPago(Me.text_12.Text)

                Me.text_37.Text = dtSql.Rows(0).Item(0).ToString
                Me.text_21.Text = dtSql.Rows(0).Item(1).ToString
                Me.text_27.Text = dtSql.Rows(0).Item(2).ToString

            Else
                ' With no annex row, the ids are reset to 0 or "-1". text_21, text_27, text_37 and
                ' text_38 keep their earlier contents.
                Me.text_11.SelectedValue = 0
                Me.text_17.SelectedValue = 0
                Me.text_12.Text = "-1"
                Me.text_24.Text = "-1"
            End If

            ' Runs after text_17, text_21 and text_27 may have changed, because all three feed the
            ' header calculation.
            CalculoDatosCabecera()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarInformacionEntidadFacturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the table name in casoBusqueda and opens FRMBuscar on the container that holds the
    ''' button. A SplitterPanel parent uses SplitContainer4 and passes an extra False, while a
    ''' UITabPage parent uses JTab.
    ''' </summary>
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Me.casoBusqueda = nombretabla
        Dim formulariobuscar As FRMBuscar

        If TypeOf boton.Parent Is System.Windows.Forms.SplitterPanel Then
            formulariobuscar = New FRMBuscar(nombretabla, Me.SplitContainer4, Me.tablaRel, Me.dtSeguridadUsuarioFicha, Me.idUsuario, False)
        ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
            formulariobuscar = New FRMBuscar(nombretabla, Me.JTab, Me.tablaRel, Me.dtSeguridadUsuarioFicha, Me.idUsuario)
        End If
        Me.NegGeneral.AbrirVentana(formulariobuscar, Me)
    End Sub


    ''' <summary>
    ''' When estadoPrincipal is 1, the default-counter check runs before text_1 and text_9 are
    ''' copied, so NumOficial and idCfgContador receive the counter values it sets.
    ''' </summary>
    Private Sub FaVenta_F_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Chequeamos si hay contador predeterminado
            If Me.estadoPrincipal = 1 Then Me.NegFicha.ComprobarContadorPredefinido(Me.text_1, Me.text_9, Me.text_36, Me.idCfgCampo, tabla)

            Me.NumOficial = text_1.Text
            Me.idCfgContador = text_9.Text

            'Efectos factura ventas

            'Comprobamos si se puede aplicar a nivel de cabecera el IVA o no
            If Me.text_3.Text <> "" Then Me.text_17.Enabled = Not (Me.ComprobarFacturacionIVAPorLinea)
            'Comprobamos los efectos que hay en una factura
            If Me.text_3.Text <> "" Then Me.EfectosFacturaVentaEnLaCarga()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Name.ToUpper(), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only when the related table is FAVENTALIN does this enable the line IVA combo, and only when
    ''' IVA is applied per line.
    ''' </summary>
    Private Sub TBtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click
        Try
            Select Case Me.tablaRel.ToString.ToUpper
                Case "FAVENTALIN"
                    'Comprobamos si se puede aplicar a nivel de cabecera el IVA o no
                    Me.cmbfaventalin_10.Enabled = Me.ComprobarFacturacionIVAPorLinea
            End Select


        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEditar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the Edit handler, applied when a new line is started.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Try
            Select Case Me.tablaRel.ToString.ToUpper
                Case "FAVENTALIN"
                    'Comprobamos si se puede aplicar a nivel de cabecera el IVA o no
                    Me.cmbfaventalin_10.Enabled = Me.ComprobarFacturacionIVAPorLinea
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the same Click event as any other TBtnAceptar handler. AndAlso skips validarCABECERA
    ''' when Continuar is False, and the form closes only when both are True.
    ''' </summary>
    Private Sub TBtnAceptar_Click2(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnAceptar.Click
        ' solo hago una condicion mas que se añade a lo que ya esta haciendo el formulario fichafinanciero (val tabla cabecera, y validaciones de los datos incluidos) 
        If Me.Continuar = True AndAlso Me.validarCABECERA = True Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Closes the form without any check.
    ''' </summary>
    Private Sub TBtnCerrar_Click2(ByVal sender As Object, ByVal e As EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub


End Class
