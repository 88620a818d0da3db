' Handles the lookup buttons, combo changes and key presses of a sales-invoice form that is split
' across partial class files. Each handler gathers a choice from a modal search or maintenance
' window, writes the chosen id and text into the header or line boxes, and then calls
' CalculoDatosCabecera or CalcularDatosLinea so that the totals follow. The entity id in text_3 is
' shared state that most lookups need first. The patient, bank, address, payment-condition and
' concept lookups refuse to run, or stop, while it is empty. NGFaVenta is rebuilt from text_3 in
' each handler that uses it, and FrmBuscar is one search window whose DevolverColID,
' DevolverColDesc and DevolverColOpcional values are read after ShowDialog returns. Every handler
' catches its own exceptions and shows the message in a box titled with the handler's name instead
' of letting them escape.
Imports System.Windows.Forms

Partial Public Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

#Region "Declaraciones Objetos"
    'Fuentes Objetos
#End Region

    ''' <summary>
    ''' CMCombo_ItemClicked compares the clicked item's Name with the literal "NuevoMenuItem" and
    ''' does not use this field, so renaming the menu item's Name breaks that match.
    ''' </summary>
    Friend WithEvents NuevoMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Receives the description of the concept chosen in BtnCntFacturable_Click.
    ''' </summary>
    Friend WithEvents txtfaventalin_4 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' text_5, text_6, text_7 and text_8 receive the address, town, province description and postal
    ''' code of the address chosen in BtnBuscarBancoDomicilio_Click.
    ''' </summary>
    Friend WithEvents text_5 As CLPTextBox.TextBoxEx
    Friend WithEvents text_7 As CLPTextBox.TextBoxEx
    Friend WithEvents text_8 As CLPTextBox.TextBoxEx
    Friend WithEvents text_6 As CLPTextBox.TextBoxEx

    ''' <summary>
    ''' One context menu serves several ComboBoxEx controls. SourceControl tells which combo opened
    ''' it, and that combo's CbBuscarEntidad names the table. After the modal FormTablaTipo closes,
    ''' the combo is reloaded so that rows added in that window show at once.
    ''' </summary>
    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked
        '*****************************************************************************************************************
        '***								          CMCombo_ItemClicked            			    					   ***
        '*** 							            ABR 2014				    					         	   ***
        '*****************************************************************************************************************
        Dim consulta As String
        Dim refCombo As New CLPComboBox.ComboBoxEx
        Dim elemento As String
        Dim elementoId As String
        Dim elementoDesc As String
        Dim formTipo As PREFormTablaTipo.FormTablaTipo
        Try
            ' If the menu was opened from a control that is not a ComboBoxEx, this cast throws,
            ' and the Catch below only shows the message.
            elemento = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad
            ' Column names are built by prefixing the table name, so a combo whose CbBuscarEntidad
            ' is "TipBanco" is reloaded from idTipBanco and desTipBanco.
            elementoId = "id" & elemento
            elementoDesc = "des" & elemento
            refCombo = CType(CType(sender, ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
            consulta = "SELECT *  FROM " & elemento & ""
            Select Case e.ClickedItem.Name
                Case "NuevoMenuItem"
                    formTipo = New PREFormTablaTipo.FormTablaTipo(elemento, Me.Width, Me.Height, Me.Top)
                    formTipo.ShowInTaskbar = False
                    formTipo.Dock = DockStyle.Fill
                    formTipo.Owner = Me
                    formTipo.ShowDialog()
                    ' ShowDialog blocks until the maintenance window is closed, so the reload here
                    ' always sees the rows saved in it.
                    NegFicha.CargarCombo(elemento, elementoId, elementoDesc, 0, refCombo, 0, 0)


            End Select

        Catch ERR As Exception
            ' Exceptions are not rethrown; the user sees the message with an Information icon and
            ' the form stays open.
            MessageBox.Show(ERR.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try

    End Sub
    ''' <summary>
    ''' Handles both text_17 and text_29, but it always reads text_17 whichever one raised the
    ''' event. The FormularioCargado test skips all work until that flag is set, so selection
    ''' changes raised while the form is still loading do not overwrite the percentage or
    ''' recalculate.
    ''' </summary>
    Private Sub Combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles text_17.SelectedIndexChanged, text_29.SelectedIndexChanged
        '*****************************************************************************************************************
        '***							            Combo_SelectedIndexChanged									   ***
        '*** 							            OCT 2014				    					          	       ***
        '*****************************************************************************************************************

        Try
            If FormularioCargado Then
                ' Column 0 of the selected row is the type id. An id of 0 or less is treated as no
                ' type chosen, and the percentage in text_19 then keeps its previous value.
                ' Otherwise column 3 of the row is copied into text_19.
                If Me.text_17.SelectedItem(0) > 0 Then

                    'Cargar el Porcentaje dependiendo del tipo de Iva
                    Me.text_19.Text = Me.text_17.SelectedItem(3)
                End If
                ' Runs even when the id test fails, so a change in text_29 alone still
                ' recalculates the header.
                CalculoDatosCabecera()

            End If


        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "Combo_SelectedIndexChanged", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try


    End Sub

    ''' <summary>
    ''' Also fires when code sets cmbfaventalin_10.SelectedValue, as BtnCntFacturable_Click does, so
    ''' the line is recalculated with the default type as well.
    ''' </summary>
    Private Sub cmbfaventalin_10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbfaventalin_10.SelectedIndexChanged
        '*****************************************************************************************************************
        '***							            cmbfaventalin_10_SelectedIndexChanged 						   ***
        '*** 							            OCT 2014				    					          	       ***
        '*****************************************************************************************************************

        Try


            ' Recalculates the current line from its quantity, price and the newly chosen type.
            CalcularDatosLinea()


        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "cmbfaventalin_10_SelectedIndexChanged", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try


    End Sub
  
    ''' <summary>
    ''' Lets the user pick a patient linked to the chosen entity, and may then load the bank and
    ''' address of whoever is billed. ComprobarGestionFacturas must run before the
    ''' SinGestionFactura, SeleccionarPaciente and EsPacientePrivado flags are read. When
    ''' SinGestionFactura is True the handler does nothing and shows no message.
    ''' </summary>
    Private Sub BtnPaciente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPaciente.Click
        '*****************************************************************************************************************
        '***							            BtnPaciente_Click         									   ***
        '*** 							            END 2014				    					          	       ***
        '*****************************************************************************************************************
        Dim idEntidadPaciente As Integer
        ' CInt on an empty text_3 throws inside this Try, so the user gets the exception message
        ' in that case.
        Try
            'Instancio clase de Faventa
            Me.NGFaVenta = New NEGFaVenta.General(CInt(Me.text_3.Text))
            'compruebo si esta marcada la opcion de facturar a pacientes privado
            Me.NGFaVenta.ComprobarGestionFacturas()
            'Compruebo si la entidad facturable tiene marcada la opcion de validar los datos facturable
            If Me.NGFaVenta.SinGestionFactura = False Then
                ' This test runs after text_3 has already been converted with CInt, so it only
                ' takes effect for values that survived that conversion.
                If Me.text_3.Text = "" Then
                    ' Warns and leaves before any search window opens.
                    MessageBox.Show("No ha seleccionado ninguna entidad facturable", "Comprobar Entidad Facturable", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                'Compruebo si la entidad facturable permite facturar a pacientes privado
                If Me.NGFaVenta.SeleccionarPaciente = True Then

                    ' Lists only active patients related to the entity in text_3 through RlEntPac.
                    ' The entity id is round-tripped through CInt before it is concatenated into
                    ' the query, so only digits reach the SQL text.
                    Me.FrmBuscar = New PREHerramientaBuscar.FRMBuscar("idPaciente",
                                "Paciente",
                                "SELECT     RlEntPac.idPaciente," & _
                            "    Nombre + ' ' + Apellido1 + ' ' + Apellido2 AS 'Paciente'" & _
                            "FROM RlEntPac LEFT OUTER JOIN" & _
                          "      Paciente ON RlEntPac.idPaciente = Paciente.idPaciente" & _
                       " WHERE    (RlEntPac.idEntFacturable = " & CInt(Me.text_3.Text).ToString & ") AND" & _
                       "    (Activo = 1)",
                                "",
                                "",
                                Nothing)
                    ' Modal, so the Devolver values below already hold the user's choice when it
                    ' returns.
                    Me.FrmBuscar.ShowDialog(Me)
                    ' An empty DevolverColID means the search was closed without a choice, and the
                    ' patient boxes are left as they were.
                    If Me.FrmBuscar.DevolverColID <> "" Then
                        ' text_33 keeps the patient id, which BtnBuscarBancoDomicilio_Click later
                        ' uses as the owner id for private billing.
                        Me.text_33.Text = FrmBuscar.DevolverColID
                        Me.text_40.Text = FrmBuscar.DevolverColDesc
                        'Aqui compruebo si el que ha seleccionado es un paciente privado
                        If Me.NGFaVenta.EsPacientePrivado = True Then
                            ' For a private entity the patient is the owner of the bank and
                            ' address, so the patient id is used.
                            idEntidadPaciente = CInt(FrmBuscar.DevolverColID)
                        End If
                        If Me.NGFaVenta.EsPacientePrivado = False Then
                            ' Otherwise the entity in text_3 owns them. For example, entity 12 and
                            ' patient 40 give 40 when EsPacientePrivado is True and 12 when it is
                            ' False.
                            idEntidadPaciente = CInt(Me.text_3.Text)
                        End If
                        'Cargar el banco y el domicilio 
                        If MessageBox.Show("Ha seleccionado un paciente privado. ¿ Desea que se cargue su banco y su domicilio ?.", "Paciente privado", MessageBoxButtons.YesNo, _
                                          MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                            ' The second argument is True only when the id is an entity id. This
                            ' matches BtnEntidadFacturable_Click, which passes an entity id
                            ' together with True.
                            CargarInformacionDomicilioBanco(idEntidadPaciente, Me.NGFaVenta.EsPacientePrivado = False)

                        End If

                    End If
                ElseIf Me.NGFaVenta.SeleccionarPaciente = False Then

                    ' Reached when the entity does not allow choosing patients; the patient boxes
                    ' are left untouched.
                    MessageBox.Show("La entidad facturable seleccionada no permite facturar a pacientes privados", "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BtnPaciente_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub
    
    ''' <summary>
    ''' Lists every billable entity. On a choice it stores the id in text_3 and the name in text_35,
    ''' rebuilds NGFaVenta for that entity and clears the header boxes. Then, unless
    ''' SinGestionFactura is set, it marks whether the entity bills private patients, may load its
    ''' bank and address, sets up the header IVA type and resets the patient.
    ''' </summary>
    Private Sub BtnEntidadFacturable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEntidadFacturable.Click
        '*****************************************************************************************************************
        '***							            BtnEntidadFacturable_Click              									   ***
        '*** 							            END 2014				    					          	       ***
        '*****************************************************************************************************************
        Dim dtIva As New DataTable
        ' The search query has no filter, so all rows of EntFacturable are offered.
        Try
            'Mostro el buscar
            Me.FrmBuscar = New PREHerramientaBuscar.FRMBuscar("idEntFacturable", "Entidad Facturable", _
                "SELECT     idEntFacturable,    RazonSocial AS 'Entidad Facturable'FROM EntFacturable", _
                "", _
                "", Nothing)

            ' Closing the search without a choice leaves text_3 and the header unchanged.
            Me.FrmBuscar.ShowDialog(Me)
            ' Everything below depends on a chosen entity; an empty id skips it all.
            If Me.FrmBuscar.DevolverColID <> "" Then
                Me.text_3.Text = FrmBuscar.DevolverColID
                Me.text_35.Text = FrmBuscar.DevolverColDesc
                'Instancio clase de Faventa
                Me.NGFaVenta = New NEGFaVenta.General(CInt(Me.text_3.Text))
                ' Clears the header before the entity-dependent values are loaded, so no bank,
                ' address or condition from a previous entity remains.
                Me.LimpiarCajasCabecera()
                'compruebo si esta marcada la opcion de facturar a pacientes privado
                Me.NGFaVenta.ComprobarGestionFacturas()
                'Compruebo si la entidad facturable tiene marcada la opcion de validar los datos facturable
                If Me.NGFaVenta.SinGestionFactura = False Then
                    'le indico a la ventana si la entidad facturable es privada
                    Me.text_34.Checked = Me.NGFaVenta.EsPacientePrivado
                    'compruebo si la entidad facturable tiene domicilio y banco principal
                    If Me.NGFaVenta.DomicilioBancoEntidad = True AndAlso MessageBox.Show("Ha seleccionado una entidad facturable. ¿ Desea que se cargue su banco y su domicilio ?.", "Entidad Facturable", MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' The entity id is passed with True, which marks it as an entity rather
                        ' than a patient.
                        CargarInformacionDomicilioBanco(CInt(FrmBuscar.DevolverColID), True)
                    End If
                    'Comprueba si en parametro esta la variable para saber si el iva se escoger por linea  
                    If Me.text_3.Text <> "" Then
                        ' The header type combo is usable only when the type is not chosen line by
                        ' line. When it is chosen per line, the header combo is locked.
                        Me.text_17.Enabled = Not ComprobarFacturacionIVAPorLinea()

                    End If
                    'cargar iva por defecto.
                    If ComprobarFacturacionIVAPorLinea() = False Then
                        ' Only the first row of the returned table is used as the default type. An
                        ' empty table leaves text_17 as it is.
                        dtIva = Me.NGFaVenta.ObtenerIvaEntFacturable()
                        If dtIva.Rows.Count > 0 Then
                            ' Setting SelectedValue can raise text_17.SelectedIndexChanged, which
                            ' copies the percentage into text_19 and recalculates the header once
                            ' the form is loaded.
                            Me.text_17.SelectedValue = dtIva.Rows(0).Item("idTipIva")
                        End If

                    End If
                    'Pongo a -1 el id de la entidad paciente
                    Me.text_33.Text = "-1"
                End If
            End If

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BtnEntidadFacturable_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try


    End Sub
    ''' <summary>
    ''' Shared by the payment-day and payment-condition buttons, whose Tag tells
    ''' LanzarVentanaBusqueda what to search. Both need an entity in text_3, and both stop silently
    ''' when SinGestionFactura is set. Only the condition button has follow-up work, in which it
    ''' loads the condition's values and recalculates the header.
    ''' </summary>
    Private Sub BusquedaDiaPagoCnPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDiaPago.Click, BtnCnPago.Click
        '*****************************************************************************************************************
        '***							            BusquedaDiaPagoCnPago_Click            			   					   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************
        Dim Dt As New DataTable
        ' The empty-text check comes before CInt, so an empty text_3 gives the friendly message
        ' instead of a conversion error.
        Try
            If Me.text_3.Text = "" Then
                MessageBox.Show("Para escoger una condición de pago o un día de pago,tienes que seleccionar primero una entidad facturable.", "Entidad Facturable", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
                Exit Sub
            End If

            'Instancio clase de Faventa
            Me.NGFaVenta = New NEGFaVenta.General(CInt(Me.text_3.Text))
            'compruebo si esta marcada la opcion de facturar a pacientes privado
            Me.NGFaVenta.ComprobarGestionFacturas()
            'Compruebo si la entidad facturable tiene marcada la opcion de validar los datos facturable
            If Me.NGFaVenta.SinGestionFactura = True Then
                ' Silent exit, with no message, for entities without invoice management.
                Exit Sub
            End If

            'Almacena en una variable el ultimo boton sobre el cua han pulsado
            Me.ultimoBoton = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
            ' The button's Tag must not be Nothing; otherwise ToString throws and the Catch shows
            ' the message.
            Call LanzarVentanaBusqueda(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString(), CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton))

            ' Names are compared in upper case, so the match does not depend on the letter case of
            ' the Name. BtnDiaPago matches no Case and ends after the search.
            Select Case CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Name.ToUpper
                Case "BTNCNPAGO"

                    ' text_12 holds the chosen condition id after the search. An empty value or
                    ' "-1" means none was chosen, and the header is left untouched.
                    If Me.text_12.Text = "" Then
                        Exit Sub
                    End If
                    If Me.text_12.Text = "-1" Then
                        Exit Sub
                    End If
                    ' The returned table is read by position: column 0 is the description, and
                    ' columns 1 and 2 are the values put in text_21 and text_27.
                    Dt = Me.NegFichaFin.DescripcionCondicionPago(CInt(Me.text_12.Text))
                    Me.text_37.Text = ""
                    ' The boxes are reset first. If Rows(0) throws because no row came back,
                    ' text_37 stays empty and text_21 and text_27 stay 0 instead of keeping the
                    ' previous condition's data.
                    Me.text_21.Text = 0
                    Me.text_27.Text = 0
                    Me.text_37.Text = Dt.Rows(0).Item(0).ToString()
                    Me.text_21.Text = Dt.Rows(0).Item(1).ToString()
                    Me.text_27.Text = Dt.Rows(0).Item(2).ToString()
                    ' text_27 also feeds the header keyup recalculation, so both paths use the
                    ' same values.
                    CalculoDatosCabecera()


            End Select

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BusquedaDiaPagoCnPago_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try


    End Sub
    ''' <summary>
    ''' Adds a billable concept to the current line from those priced for the entity in text_3. This
    ''' handler does not call ComprobarGestionFacturas, so SinGestionFactura is not consulted here.
    ''' </summary>
    Private Sub BtnCntFacturable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCntFacturable.Click
        '*****************************************************************************************************************
        '***							            BtnCntFacturable_Click           			    					   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************
        Dim DtIva As New DataTable
        ' The message speaks of a patient, but the check is only on the entity id.
        Try
            If Me.text_3.Text = "" Then
                MessageBox.Show("Para escoger un paciente tienes que escoger una entidad facturable", "Entidad Facturable", MessageBoxButtons.OK, _
                           MessageBoxIcon.Warning)
                Exit Sub
            End If
            'Instancio clase de Faventa
            Me.NGFaVenta = New NEGFaVenta.General(CInt(Me.text_3.Text))
            ' When the entity has no concepts, only an information message is shown and the line
            ' is not touched.
            If Me.NGFaVenta.ComprobarSiTieneCntFacturables() = True Then
                ' Precio is passed as both optional columns, so DevolverColOpcional1 returns the
                ' price agreed for this entity in RlEntCnt.
                Me.FrmBuscar = New PREHerramientaBuscar.FRMBuscar("idCntFacturable", "Descripcion", _
                        "SELECT   	RlEntCnt.idCntFacturable, " & _
                      "	CntFacturable.Descripcion, " & _
                       "	RlEntCnt.Precio from  " & _
                       "	RlEntCnt LEFT OUTER JOIN  " & _
                      "	CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable " & _
                      "WHERE 	RlEntCnt.idEntFacturable=" & CInt(Me.text_3.Text).ToString() & " ", "Precio", "Precio", Nothing)

                Me.FrmBuscar.ShowDialog(Me)
                If Me.FrmBuscar.DevolverColID <> "" Then
                    ' Fills the concept id, its description, a quantity of 1 and the entity price.
                    ' For example, a concept priced at 25 starts the line as 1 × 25 before
                    ' recalculation.
                    Me.txtfaventalin_3.Text = FrmBuscar.DevolverColID
                    Me.txtfaventalin_4.Text = FrmBuscar.DevolverColDesc
                    Me.txtfaventalin_5.Text = "1"
                    Me.txtfaventalin_6.Text = FrmBuscar.DevolverColOpcional1
                    'cargar iva por defecto.
                    DtIva = Me.NGFaVenta.ObtenerIvaEntFacturable()
                    ' The default type is put on the line only when types are chosen per line and
                    ' the entity has one. Otherwise the line combo keeps its value.
                    If ComprobarFacturacionIVAPorLinea() = True AndAlso DtIva.Rows.Count > 0 Then
                        Me.cmbfaventalin_10.SelectedValue = DtIva.Rows(0).Item("idTipIva")
                    End If

                End If
                ' Runs even when the search was closed without a choice, so the line totals are
                ' refreshed in either case.
                Me.CalcularDatosLinea()
            Else
                MessageBox.Show("Para la entidad facturable que ha escogido no hay conceptos facturables disponibles.", "Entidad Facturable", MessageBoxButtons.OK, _
               MessageBoxIcon.Information)
            End If

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BtnCntFacturable_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the counter-configuration search named by the button's Tag inside SplitContainer4
    ''' through NegGeneral.AbrirVentana. It then reads the configuration id left in text_9 and asks
    ''' NegFicha.Contador for the official number of the form's own table.
    ''' </summary>
    Private Sub BtnBuscarCfgContador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarCfgContador.Click
        '*****************************************************************************************************************
        '***								          BtnBuscarCfgContador_Click              						   ***
        '*** 							            AGO 2014				    					          	       ***
        '*****************************************************************************************************************
        Dim tabla As String
        ' The Tag is read before the Try, so a button without a Tag throws here without the
        ' handler's message box.
        Dim BuscarD As PREHerramientaBuscar.FRMBuscar
        '***************************************************************
        ' declaraciones Gestion
        '***************************************************************


        tabla = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag.ToString
        Try


            ' Besides the table name, the search receives the user's security table, user id and
            ' idCfgCampo, which the buscador uses for this user.
            BuscarD = New PREHerramientaBuscar.FRMBuscar(tabla, SplitContainer4, _
                                   tabla, dtSeguridadUsuarioFicha, idUsuario, False, idCfgCampo, Nothing)
            'lm abrir buscador
            NegGeneral.AbrirVentana(BuscarD, Me, Global.NEGGeneral.General.tipoFormulario.Buscar)

            ' Me.tabla is the form's table field, not the local tabla taken from the button's Tag.
            Me.text_1.Text = Me.NegFicha.Contador(Me.text_9.Text, Me.tabla)
            ' NumOficial is kept equal to text_1. text_1_KeyUp1 does the same when the user types
            ' the number.
            Me.NumOficial = Me.text_1.Text
            ' Stored after the number is obtained. A non-numeric text_9 throws here and leaves
            ' idCfgContador unchanged.
            Me.idCfgContador = CInt(Me.text_9.Text)


        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BtnBuscarCfgContador_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the bank and address buttons; the Tag ("Banco" or "Domicilio", compared in upper
    ''' case) selects the lookup. The owner of the bank or address is the patient in text_33 when
    ''' the entity bills private patients, and otherwise the entity in text_3. That choice picks the
    ''' Pac or Ent tables and the id column of the WHERE clause.
    ''' </summary>
    Private Sub BtnBuscarBancoDomicilio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBanco.Click, BtnDireccion.Click
        '*****************************************************************************************************************
        '***								          BtnBuscarBancoDomicilio_Click              					   ***
        '*** 							            AGO 2014				    					          	       ***
        '*****************************************************************************************************************

        Dim consulta As String
        Dim columna1 As String
        Dim columna2 As String
        Dim columna3 As String
        Dim tabla As String
        Dim formulario As String
        Dim idFormu As Integer
        Dim ElemBuscar As String
        Dim consultaBuscador As String
        '***************************************************************
        ' declaraciones Gestion
        '***************************************************************

        Try
            ElemBuscar = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton).Tag
            ' Both boxes must be non-empty. The "-1" written by the entity lookup counts as
            ' filled.
            If (Me.text_3.Text = "" Or Me.text_33.Text = "") Then
                MessageBox.Show("Para poder escoger un " & ElemBuscar & " tiene que seleccionar una entidad facturable", ElemBuscar, MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
                Exit Sub
            End If
            'Instancio clase de Faventa
            Me.NGFaVenta = New NEGFaVenta.General(CInt(Me.text_3.Text))
            'compruebo si esta marcada la opcion de facturar a pacientes privado
            Me.NGFaVenta.ComprobarGestionFacturas()
            'Compruebo si la entidad facturable tiene marcada la opcion de validar los datos facturable
            If Me.NGFaVenta.SinGestionFactura = True Then
                ' Silent exit when the entity has no invoice management.
                Exit Sub
            End If
            'compruebo si esta marcada la opcion de facturar a pacientes privado
            Me.NGFaVenta.ComprobarGestionFacturas()
            'Compruebo si la entidad facturable tiene marcada la opcion de validar los datos facturable
            If Me.NGFaVenta.EsPacientePrivado Then
                ' formulario names the owner's id column as "id" plus formulario: idPaciente or
                ' idEntFacturable.
                formulario = "Paciente"
            End If
            If Me.NGFaVenta.EsPacientePrivado = False Then
                formulario = "EntFacturable"
            End If
            If Me.NGFaVenta.EsPacientePrivado Then
                ' If text_33 still holds "-1", a private entity searches idPaciente = -1.
                idFormu = CInt(Me.text_33.Text)
            End If
            If Me.NGFaVenta.EsPacientePrivado = False Then
                idFormu = CInt(Me.text_3.Text)
            End If
            Select Case ElemBuscar.ToUpper
                Case "BANCO"
                    If Me.NGFaVenta.EsPacientePrivado Then
                        tabla = "PacBanco"
                    End If
                    If Me.NGFaVenta.EsPacientePrivado = False Then
                        tabla = "EntBanco"
                    End If
                    columna1 = "DesTipBanco"
                    columna2 = ""
                    columna3 = ""
                    ' For example, a non-private entity 12 gives EntBanco.idEntBanco with
                    ' TipBanco.DesTipBanco joined WHERE EntBanco.idEntFacturable = 12. The search
                    ' then uses idEntBanco as its id column.
                    consultaBuscador = (" SELECT " & tabla & ".id" & tabla & ",       " &
                                                 " TipBanco.DesTipBanco  FROM " &
                                                 " " & tabla & " LEFT OUTER JOIN " &
                                                 "      TipBanco ON TipBanco.idTipBanco = " & tabla & ".idTipBanco  WHERE    " & tabla & ".id" & formulario & " = " & idFormu & "")
                Case "DOMICILIO"
                   
                    If Me.NGFaVenta.EsPacientePrivado Then
                        tabla = "PacDomicilio"

                    End If
                    If Me.NGFaVenta.EsPacientePrivado = False Then
                        tabla = "EntDomicilio"

                    End If
                    ' Direccion is the description shown, and Poblacion and DesTipProvincia come
                    ' back as the two optional columns.
                    columna1 = "Direccion"
                    columna2 = "Poblacion"
                    columna3 = "DesTipProvincia"
                    ' isnull makes empty address or town values show as ' - ' in the list, and the
                    ' join keeps addresses without a province.
                    consultaBuscador = (" SELECT  " & tabla & ".id" & tabla & "," & _
                                        "isnull(" & tabla & ".Domicilio,' - ') AS Direccion" & _
                                        ",isnull(" & tabla & ".Poblacion,' - ') AS Poblacion, " & _
                                        "        TipProvincia.DesTipProvincia  FROM" &
                                        " " & tabla & " Left Outer Join       TipProvincia ON TipProvincia.idTipProvincia = " & tabla & ".idTipProvincia" & _
                                        "  WHERE    " & tabla & ".id" & formulario & " = " & idFormu & "")


            End Select
            '****************************************************************************************************************
            Me.FrmBuscar = New PREHerramientaBuscar.FRMBuscar("id" & tabla, columna1, consultaBuscador, _
                                         columna2, columna3, Nothing)
            ' Modal, so tabla and the Devolver values are ready when it returns.
            Me.FrmBuscar.ShowDialog(Me)

            ' Nothing is changed when the search was closed without a choice.
            If FrmBuscar.DevolverColID <> "" Then
                Select Case ElemBuscar.ToUpper
                    Case "BANCO"
                        ' The boxes are reset to "-1" and empty first, so no half of a previous
                        ' bank remains if a later assignment fails.
                        Me.text_26.Text = "-1"
                        Me.text_39.Text = ""
                        Me.text_26.Text = FrmBuscar.DevolverColID
                        Me.text_39.Text = FrmBuscar.DevolverColDesc
                    Case "DOMICILIO"
                        ' The address boxes are cleared before filling, for the same reason as the
                        ' bank boxes.
                        Me.text_5.Text = ""
                        Me.text_4.Text = "-1"
                        Me.text_6.Text = ""
                        Me.text_7.Text = ""
                        Me.text_5.Text = FrmBuscar.DevolverColDesc
                        Me.text_4.Text = FrmBuscar.DevolverColID
                        Me.text_6.Text = FrmBuscar.DevolverColOpcional1
                        Me.text_7.Text = FrmBuscar.DevolverColOpcional2
                        ' The postal code is not in the search list, so it is fetched separately
                        ' from the same table with the chosen id.
                        Me.text_8.Text = Me.NGFaVenta.ObtenerCPDomicilio(tabla, CInt(FrmBuscar.DevolverColID))
                End Select
               


            End If

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "BtnBuscarBancoDomicilio_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' After a line is accepted in the FAVENTALIN grid, the header totals are recomputed so that
    ''' they include it. Other related grids need nothing here.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        '*****************************************************************************************************************
        '***							             btnAceptar_Click             			    					   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************
        Try

            'si el grid es el de lineas,llamo a la funcion calcular 
            Select Case Me.tablaRel.ToString.ToUpper
                Case "FAVENTALIN"
                    CalculoDatosCabecera()
            End Select

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "btnAceptar_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the line on every key released in the quantity, price or txtfaventalin_8 boxes,
    ''' so totals follow each keystroke.
    ''' </summary>
    Private Sub TxTLinea_keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfaventalin_5.KeyUp, txtfaventalin_6.KeyUp, txtfaventalin_8.KeyUp
        '*****************************************************************************************************************
        '***							            TxTLinea_keyup          			    					         	   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************

        Try
            'Llamo a la funcion de calcular linea
            CalcularDatosLinea()

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "TxTLinea_keyup", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the header on every key released in text_14, text_19 or text_27. text_19 and
    ''' text_27 are also filled by code from the type combo and the payment condition.
    ''' </summary>
    Private Sub TxTCabecera_keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles text_14.KeyUp, text_19.KeyUp, text_27.KeyUp
        '*****************************************************************************************************************
        '***							            TxTCabecera_keyup        			    					    	   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************

        Try
            'Llamo a la funcion al calcular de la cabcera 
            CalculoDatosCabecera()


        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "TxTCabecera_keyup", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub
    ''' <summary>
    ''' Wired to text_32.CheckedChanged. The check box shows its own state: when checked it reads
    ''' "CONTABILIZADA" in white on red, and otherwise "Sin Contabilizar" in black on a transparent
    ''' background.
    ''' </summary>
    Private Sub text_34_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles text_32.CheckedChanged
        '*****************************************************************************************************************
        '***								          text_34_CheckedChanged										   ***
        '*** 							            ENE 2015				    					          	       ***
        '*****************************************************************************************************************
        Try
            If Me.text_32.Checked Then
                Me.text_32.Text = "CONTABILIZADA"
                Me.text_32.BackColor = Color.Red
                Me.text_32.ForeColor = Color.White
            Else
                Me.text_32.Text = "Sin Contabilizar"
                Me.text_32.BackColor = Color.Transparent
                Me.text_32.ForeColor = Color.Black
            End If

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "text_34_CheckedChanged", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub

    ''' <summary>
    ''' Keeps NumOficial equal to whatever the user types in text_1, as BtnBuscarCfgContador_Click
    ''' does when it fills the number.
    ''' </summary>
    Private Sub text_1_KeyUp1(ByVal sender As System.Object, ByVal e As _
                                                System.Windows.Forms.KeyEventArgs) Handles text_1.KeyUp
        '*****************************************************************************************************************
        '***								          text_1_KeyUp         										   ***
        '*** 							            JUL 2014				    					          	       ***
        '*****************************************************************************************************************
        Try

            Me.NumOficial = text_1.Text

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "text_1_KeyUp1", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub

    ''' <summary>
    ''' When a line of the FAVENTALIN grid is opened by double-click, the line type combo is enabled
    ''' only if types are chosen per line. This mirrors how the header combo text_17 is locked.
    ''' </summary>
    Private Sub TDBGrid1_DoubleClick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid1.DoubleClick
        '*****************************************************************************************************************
        '***							            TDBGrid1_DoubleClick_1          			    					   ***
        '*** 							            ABR 2015				    					          	       ***
        '*****************************************************************************************************************

        Try
            Select Case Me.tablaRel.ToString.ToUpper
                Case "FAVENTALIN"
                    Me.cmbfaventalin_10.Enabled = ComprobarFacturacionIVAPorLinea()
            End Select

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "TDBGrid1_DoubleClick_1", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)

        End Try

    End Sub
    ''' <summary>
    ''' A new FAVENTALIN line gets the same rule as an edited one: cmbfaventalin_10 is usable only
    ''' when types are chosen per line.
    ''' </summary>
    Private Sub btnNuevaRela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaRela.Click
        '*****************************************************************************************************************
        '***							            btnNuevaRela_Click         			    					   ***
        '*** 							            ABR 2014				    					          	       ***
        '*****************************************************************************************************************
        Try
            Select Case Me.tablaRel.ToString.ToUpper

                Case "FAVENTALIN"
                    Me.cmbfaventalin_10.Enabled = ComprobarFacturacionIVAPorLinea()

            End Select

        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "btnNuevaRela_Click", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)

        End Try
    End Sub


    ''' <summary>
    ''' Whichever control opened this menu, the table always comes from BtnDiaPago's Tag. "CMTNuevo"
    ''' opens its maintenance window modally. Unlike CMCombo_ItemClicked, nothing is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub CMTHerramientaBuscar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMTHerramientaBuscar.ItemClicked
        '*****************************************************************************************************************
        '***								          CMTHerramientaBuscar_ItemClicked         						   ***
        '*** 							            Nov 2014				    					          	       ***
        '*****************************************************************************************************************

        '***************************************************************
        ' declaraciones
        '***************************************************************
        Dim elementoDesc As String
        Dim elementoId As String
        Dim formTipo As PREFormTablaTipo.FormTablaTipo
        '***************************************************************
        ' declaraciones Gestion
        '***************************************************************
        Dim elemento As String

        Try
            ' A Nothing Tag on BtnDiaPago throws here and is shown by the Catch.
            elemento = BtnDiaPago.Tag.ToString
            elementoId = "id" & elemento
            elementoDesc = "des" & elemento


            Select Case e.ClickedItem.Name

                Case "CMTNuevo"


                    ' FormTablaTipo gets the form's size and top position along with the table
                    ' name.
                    formTipo = New PREFormTablaTipo.FormTablaTipo(elemento, Me.Width, Me.Height, Me.Top)
                    formTipo.ShowInTaskbar = False
                    formTipo.Dock = DockStyle.Fill
                    formTipo.Owner = Me
                    formTipo.ShowDialog()

            End Select


        Catch ERR As Exception
            MessageBox.Show(ERR.Message, "CMTHerramientaBuscar_ItemClicked", MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)


        End Try
    End Sub
End Class
