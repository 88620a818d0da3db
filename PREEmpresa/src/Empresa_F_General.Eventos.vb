' Handles events and validation for the company record form, where tablaRel names the related tab
' and picks the branch in most Select Case blocks. Database work goes through NGEmpresa, rebuilt
' from idTabla and idTablaRel before each query, and through NGFichas for raw SQL on EmpDireccion.
' validarDatosTab, one of the two Overrides, runs the ActualizarCheck methods (and
' comprobarDirecciones for addresses), so default flags and a complementary address are written
' while a tab is being validated. DC checks the bank digits and leaves its verdict in
' validarCuenta and in the colour of txtempbanco_4, which TBtnNuevo_Click resets. On the
' accounting tab, grid clicks and accept switch TBtnNuevo off and delete switches it back on, and
' the logo picture box holds one image at a time, which is replaced before the old one is
' disposed.
Imports System.Windows
Imports System.Data
Partial Public Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

#Region "Empresa PESTAÑA GENERAL - txtempbanco"

    'Empresa PESTAÑA GENERAL - txtempbanco

    Private Sub DC()

        ' The table only holds one row of ten weights. Column i of that row is the weight for the
        ' digit i places from the right: 6, 3, 7, 9, 10, 5, 8, 4, 2, 1.
        Dim dt As New DataTable
        For i As Integer = 0 To 9
            dt.Columns.Add(i)
        Next
        Dim CuentaResu As Object
        Dim dr As DataRow = dt.NewRow
        Dim suma As Object = 0
        Dim banco As String
        Dim sucursal As String
        Dim numerocuenta As String
        Try
            ' The two boxes are joined into one string whose indexes 0 to 7 are read below. A
            ' shorter string makes Substring throw, and the Catch reports it while validarCuenta
            ' keeps its previous value.
            banco = txtempbanco_2.Text + txtempbanco_3.Text
            numerocuenta = txtempbanco_4.Text
            sucursal = txtempbanco_5.Text
            For i As Integer = 0 To 9
                Select Case i

                    Case 0
                        dr(i) = 6
                    Case 1
                        dr(i) = 3
                    Case 2
                        dr(i) = 7
                    Case 3
                        dr(i) = 9
                    Case 4
                        dr(i) = 10
                    Case 5
                        dr(i) = 5
                    Case 6
                        dr(i) = 8
                    Case 7
                        dr(i) = 4
                    Case 8
                        dr(i) = 2
                    Case 9
                        dr(i) = 1
                End Select
            Next
            dt.Rows.Add(dr)

            'obtener dc de la entidad y la sucursal

            For i As Integer = 0 To 7
                ' Digits are read right to left: i=0 reads index 7 with weight 6, and i=7 reads
                ' index 0 with weight 4. Multiplying a one-character string by the Object weight
                ' relies on late binding to turn it into a number, so a non-digit character raises
                ' an exception.
                suma = suma + (banco.Substring(7 - i, 1) * dr(i))
            Next
            ' Example: a sum of 12 gives 12 Mod 11 = 1, so 11 - 1 = 10, and since 10 > 9 the digit
            ' becomes 1 - (10 Mod 10) = 1. A sum of 11 gives 11, which becomes 1 - (11 Mod 10) =
            ' 0. The result therefore falls between 0 and 9.
            CuentaResu = 11 - (suma Mod 11)
            If CuentaResu > 9 Then
                CuentaResu = 1 - (CuentaResu Mod 10)
            End If
            ' The total is reset so the second sum starts from zero. The same weights are reused,
            ' now over ten characters of txtempbanco_5 read from index 9 down to index 0.
            suma = 0
            For i As Integer = 0 To 9
                suma = suma + (sucursal.Substring(9 - i, 1) * dr(i))
            Next

            suma = 11 - (suma Mod 11)
            If suma > 9 Then
                suma = 1 - (suma Mod 10)
            End If
            ' The first digit takes the tens place: digits 4 and 7 give 47, while a leading 0
            ' gives a one-digit value such as 7.
            CuentaResu = (CuentaResu * 10) + suma

            ' When txtempbanco_2 is empty, banco is only the txtempbanco_3 text, which must be at
            ' least eight characters to get this far. Its first four characters go here and its
            ' last four go back into txtempbanco_3.
            If txtempbanco_2.Text = "" Then
                txtempbanco_2.Text = Strings.Left(banco, 4)
            End If
            txtempbanco_3.Text = Strings.Right(banco, 4)
            txtempbanco_4.Text = numerocuenta
            txtempbanco_5.Text = sucursal
            ' CuentaResu is numeric and numerocuenta is a string, so late binding compares them as
            ' numbers: a typed "07" matches a computed 7, and non-numeric text throws into the
            ' Catch.
            If CuentaResu = numerocuenta Then
                txtempbanco_4.BackColor = Color.GreenYellow
                validarCuenta = True
            End If
            ' Only one of the two Ifs can be true. A mismatch paints the box red, clears
            ' validarCuenta and tells the user.
            If CuentaResu <> numerocuenta Then

                txtempbanco_4.BackColor = Color.Red
                validarCuenta = False
                MessageBox.Show("Algun dato Bancario Erroneo, Introduzca la Cuenta correctamente", "Dato Erroneo", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "DC", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#End Region


    ''' <summary>
    ''' Offers to create the complementary address only when company idTabla has no stored address
    ''' of type 4 or 5 and the type chosen in cmbempdireccion_8 is 4 or 5.
    ''' </summary>
    Private Sub comprobarDirecciones()
        Dim dt As New DataTable
        Try
            Dim tipDomicilio As Integer
            Dim a As Integer
            Dim hacerinsert As Boolean = False
            Dim iddireccion As Integer
            Dim b As String
            Dim c As String
            Dim d As Integer
            Dim e As String
            Dim f As String
            ' idTabla is concatenated into the SQL text. Only the row count of the result is used
            ' below.
            dt = NGFichas.EjecutarSelect(" SELECT *  FROM EmpDireccion  LEFT OUTER JOIN        tipDomicilio on EmpDireccion.idtipDomicilio=tipDomicilio.idtipDomicilio  WHERE (idEmpresa=" & idTabla & ") AND (EmpDireccion.idTipDomicilio = 5 OR  EmpDireccion.idTipDomicilio = 4)", Global.NEGGeneral.General.tipoAcceso.curso)
            If dt.Rows.Count = 0 Then
                If cmbempdireccion_8.SelectedValue = 4 Or cmbempdireccion_8.SelectedValue = 5 Then
                    tipDomicilio = cmbempdireccion_8.SelectedValue
                    ' The prompts describe type 5 as the shipping (envío) address and type 4 as
                    ' the billing (facturación) address. a takes the opposite type, so the new row
                    ' complements the selected one. Answering No leaves hacerinsert False, and
                    ' nothing is written.
                    Select Case tipDomicilio.ToString
                        Case "5"
                            If MessageBox.Show("¿Desea que se cree automaticamente la dirección de facturación  a partir de la dirección de envio?", "CREAR DIRECCIÓN FACTURACIÓN", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                                a = 4
                                hacerinsert = True
                            End If
                        Case "4"
                            If MessageBox.Show("¿Desea que se cree automaticamente la dirección de envio  a partir de la dirección de facturación?", "CREAR DIRECCIÓN ENVIO", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                                a = 5
                                hacerinsert = True
                            End If
                    End Select
                    If hacerinsert Then
                        ' The new key comes from CalcularIdMaximo on EmpDireccion, taken just
                        ' before the insert.
                        iddireccion = NGFichas.CalcularIdMaximo("EmpDireccion", Global.NEGGeneral.General.tipoAcceso.curso)
                        b = txtempdireccion_2.Text
                        c = txtempdireccion_3.Text
                        d = cmbempdireccion_5.SelectedValue
                        e = txtempdireccion_4.Text
                        f = txtempdireccion_7.Text
                        ' Values follow the column list: b to Direccion, c to Poblacion, e
                        ' (txtempdireccion_4) to cp, d to idTipProvincia, f (txtempdireccion_7) to
                        ' ApdoCorreos, 1 to Predeterminado and a to idTipDomicilio. Single quotes
                        ' in text values are doubled so they stay inside the SQL literals.
                        NGFichas.EjecutarSQL("INSERT INTO  EmpDireccion (           idEmpdireccion,            idEmpresa,            Direccion,            Poblacion,            cp,            idTipProvincia,            Predeterminado,            ApdoCorreos,            idTipDomicilio)                VALUES ( " & iddireccion.ToString & ", " & idTabla.ToString & ", " & "'" & b.Replace("'", "''") & "'" & ", " & "'" & c.Replace("'", "''") & "'" & ", " & "'" & e.Replace("'", "''") & "'" & ", " & "'" & d & "'" & ", " & "1" & ", " & "'" & f.Replace("'", "''") & "'" & ", " & a & ")", Global.NEGGeneral.General.tipoAcceso.curso)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarDirecciones", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' With more than one bank row, a checked chkempbanco_8 is sent through Update_CheckBanco. With
    ''' one row or none, the checkbox is forced on instead.
    ''' </summary>
    Private Sub ActualizarCheckBanco()
        NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
        Dim dt As DataTable
        dt = NGEmpresa.Consulta_Bancos()
        If dt.Rows.Count > 1 Then
            If chkempbanco_8.Checked Then
                Dim check As Boolean = True
                NGEmpresa.Update_CheckBanco(check)
            End If
        Else
            chkempbanco_8.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Unlike banks and logos, the threshold here is more than zero rows, filtered by the first
    ''' column of the selected address type. dt is not declared in this method, so this assigns the
    ''' form-level dt. comprobarDirecciones runs on both branches, after the check is handled.
    ''' </summary>
    Private Sub ActualizarCheckDomicilio()
        NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
        dt = NGEmpresa.Consulta_Domicilios(cmbempdireccion_8.SelectedItem(0))
        If dt.Rows.Count > 0 Then
            If chkempdireccion_6.Checked Then
                Dim check As Boolean = True
                NGEmpresa.Update_CheckDomicilio(check, cmbempdireccion_8.SelectedItem(0))
            End If
            comprobarDirecciones()
        Else
            chkempdireccion_6.Checked = True
            comprobarDirecciones()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as ActualizarCheckDomicilio, keyed by the first column of the item selected in
    ''' cmbempcontacto_2, but without the address follow-up.
    ''' </summary>
    Private Sub ActualizarCheckContacto()
        NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
        dt = NGEmpresa.Consulta_Contactos(cmbempcontacto_2.SelectedItem(0))
        If dt.Rows.Count > 0 Then
            If chkempcontacto_5.Checked Then
                Dim check As Boolean = True
                NGEmpresa.Update_CheckContacto(check, cmbempcontacto_2.SelectedItem(0))
            End If
        Else
            chkempcontacto_5.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ActualizarCheckBanco: more than one logo row writes the check, and otherwise
    ''' chkemplogo_3 is forced on.
    ''' </summary>
    Private Sub ActualizarCheckLogo()
        NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
        dt = NGEmpresa.Consulta_Logos()
        If dt.Rows.Count > 1 Then
            If chkemplogo_3.Checked Then
                Dim check As Boolean = True
                NGEmpresa.Update_CheckLogo(check)
            End If
        Else
            chkemplogo_3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' SelectedValue can be Nothing while the combo is being filled or cleared, so the query is
    ''' skipped then. The first cell of the result fills txtempbanco_2, the first part of the string
    ''' DC checks. An empty result makes Rows(0) throw, and the Catch shows the message.
    ''' </summary>
    Private Sub Banco_Entidad(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbempbanco_9.SelectedIndexChanged
        Try
            Dim dt As DataTable = New DataTable
            If cmbempbanco_9.SelectedValue Is Nothing Then
                Exit Sub
            End If
            NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
            dt = NGEmpresa.Consulta_TipoBanco(cmbempbanco_9.SelectedValue)
            txtempbanco_2.Text = dt.Rows(0).Item(0).ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Consulta_Banco", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' This applies only on the empcontabilidad tab: if any accounting row exists, TBtnNuevo is
    ''' disabled. btnAceptar_Click does the same, and TBtnEliminar_Click_1 turns it back on.
    ''' </summary>
    Private Sub TDBGridBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGridBTN.Click
        Try
            Dim sender2 As Object
            sender2 = sender
            If JTab.TabPages(tablaRel.ToString).Key = "empcontabilidad" Then
                NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
                Dim dt As DataTable = New DataTable
                dt = NGEmpresa.Consulta_Contabilidad()
                If dt.Rows.Count <> 0 Then
                    TBtnNuevo.Enabled = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TDBGridBTN_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' In state 1, a Consulta_Empresa result with more than one row shows a notice and disables
    ''' every toolbar button listed. One row or none leaves the toolbar unchanged.
    ''' </summary>
    Private Sub Empresa_F_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If estadoPrincipal = 1 Then
                NGEmpresa = New NEGEmpresa.General(idTabla, idTablaRel)
                Dim dt1 As DataTable = New DataTable
                dt1 = NGEmpresa.Consulta_Empresa
                If dt1.Rows.Count > 1 Then
                    MessageBox.Show("Ya hay una Empresa Guardada," & vbCrLf & _
                                    "no puede haber mas de una guardada", "Nueva Empresa", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.TBtnAceptar.Enabled = False
                    Me.TBtnGuardar.Enabled = False
                    Me.TBtnAvisos.Enabled = False
                    Me.TBtnEditar.Enabled = False
                    Me.TBtnEliminar.Enabled = False
                    Me.TBtnImprimir.Enabled = False
                    Me.TBtnImprimirCuadricula.Enabled = False
                    Me.TBtnNuevo.Enabled = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Empresa_F_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked
        Dim consultaDatos As String
        Dim combo As New CLPComboBox.ComboBoxEx
        Try
            ' The menu's SourceControl is the combo that was right-clicked, and its
            ' CbBuscarEntidad names the table. The column names are built by prefixing, so table
            ' tipDomicilio gives idtipDomicilio and destipDomicilio.
            Dim tabla As String = DirectCast(DirectCast(sender, System.Windows.Forms.ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx).CbBuscarEntidad
            Dim idCampo As String = "id" & tabla
            Dim destabla As String = "des" & tabla
            combo = DirectCast(DirectCast(sender, System.Windows.Forms.ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)

            consultaDatos = "SELECT *  FROM " & tabla & ""
            Select Case e.ClickedItem.Name
                Case "NuevoMenuItem"

                    ' FormTablaTipo is modal, so the combo is reloaded only after it closes and
                    ' picks up any entries added there.
                    Dim formTT As New PREFormTablaTipo.FormTablaTipo(tabla, Me.Width, Me.Height, Me.Top)
                    formTT.ShowInTaskbar = False
                    formTT.Dock = DockStyle.Fill
                    formTT.Owner = Me
                    formTT.ShowDialog()
                    NGFichas.CargarCombo(tabla, idCampo, destabla, 0, combo, Global.NEGGeneral.General.tipoConsulta.todos, Global.NEGGeneral.General.tipoAcceso.curso)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BtnLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogo.Click

        Try
            OpenFileDialog1.Title = "Buscar Imagen"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Image Files (JPEG,GIF,BMP,PNG,ICO)|*.jpg;*.jpeg;*.gif;*.bmp;*.png;*ico "
            OpenFileDialog1.Multiselect = False 'no es posible subir mas de una foto


            ' The dialog result is not checked. On cancel, FileName stays empty, Image.FromFile
            ' throws and the Catch reports it.
            OpenFileDialog1.ShowDialog()
            txtemplogo_2.Text = OpenFileDialog1.FileName

            ' The previous image is kept until the new one loads and is then disposed, so a failed
            ' load leaves the old picture showing. Disposing also releases the file that
            ' Image.FromFile keeps open.
            Dim anterior As Image = PictureBoxLogo.BackgroundImage
            PictureBoxLogo.BackgroundImage = Image.FromFile(txtemplogo_2.Text)
            If anterior IsNot Nothing Then anterior.Dispose()
            PictureBoxLogo.BackgroundImageLayout = ImageLayout.Stretch
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnLogo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' On the accounting tab, accepting a row disables TBtnNuevo, in line with TDBGridBTN_Click.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Select Case tablaRel.ToUpper
                Case "EMPCONTABILIDAD"
                    TBtnNuevo.Enabled = False
                Case Else

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Both route buttons share this handler, and the button Name picks the target box. The cast
    ''' sits outside the Try, so a sender of another type is not caught here.
    ''' </summary>
    Private Sub BtnRuta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRuta.Click, BtnRuta2.Click
        Dim ButtonSender As ComponentFactory.Krypton.Toolkit.KryptonButton
        ButtonSender = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try
            ' The dialog result is not checked, so the box receives whatever SelectedPath holds
            ' when the dialog closes.
            FolderBrowserDialog1.ShowDialog()

            If ButtonSender.Name = "BtnRuta" Then
                txtempcontabilidad_2.Text = FolderBrowserDialog1.SelectedPath
            Else
                txtempcontabilidad_7.Text = FolderBrowserDialog1.SelectedPath
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEditar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnAceptar_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Try

            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnAceptar_Click2", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears state left by the previous record: the bank box loses the green or red set by DC, and
    ''' the logo image is disposed and removed from the picture box.
    ''' </summary>
    Private Sub TBtnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Try
            Select Case tablaRel.ToUpper
                Case "EMPBANCO"
                    txtempbanco_4.BackColor = Color.White
                Case "EMPLOGO"
                    If PictureBoxLogo.BackgroundImage IsNot Nothing Then
                        PictureBoxLogo.BackgroundImage.Dispose()
                        PictureBoxLogo.BackgroundImage = Nothing
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnNuevo_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for both the toolbar edit button and a grid double-click. On the logo tab it reloads
    ''' the picture from the path in txtemplogo_2, keeping the old image until the new one loads, as
    ''' BtnLogo_Click does.
    ''' </summary>
    Private Sub TBtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEditar.Click, TDBGrid1.DoubleClick

        Try
            Select Case tablaRel.ToUpper
                Case "EMPLOGO"
                    Dim anterior As Image = PictureBoxLogo.BackgroundImage
                    PictureBoxLogo.BackgroundImage = Image.FromFile(txtemplogo_2.Text)
                    If anterior IsNot Nothing Then anterior.Dispose()
                    PictureBoxLogo.BackgroundImageLayout = ImageLayout.Stretch

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEditar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnEliminar_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        Try
            Select Case tablaRel.ToUpper
                Case "EMPCONTABILIDAD"
                    TBtnNuevo.Enabled = True
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnEliminar_Click_1", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both Nombre (text_1) and Razón Social (text_2) are checked before reporting, so one message
    ''' lists every empty field. The result is also stored in ValidarCabecera, and any exception
    ''' returns False.
    ''' </summary>
    Public Overrides Function validarDatosCabecera() As Boolean

        Dim vacio As Boolean = False
        Dim CadCamposVacios As String = ""
        Try
            ValidarCabecera = True

            If text_1.Text = "" Then
                vacio = True
                CadCamposVacios = CadCamposVacios + "Nombre" & vbCrLf
            End If

            If text_2.Text = "" Then
                vacio = True
                CadCamposVacios = CadCamposVacios + "Razón Social" & vbCrLf
            End If


            If vacio Then
                MessageBox.Show("Para poder continuar debe rellenar los siguientes campos: " & vbCrLf & CadCamposVacios, "Datos incompletos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ValidarCabecera = False
            End If

            Return ValidarCabecera

        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatosCabecera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    Public Overrides Function validarDatosTab() As Boolean

        '----------------------------------------------------------------------------------------
        'AQUI PONDREMOS EN CASO NECESARIO LAS VALIDACIONES DE LOS DATOS CORRESPONDIENTES A LA PESTAÑA
        'Y SU RELACION.
        '----------------------------------------------------------------------------------------
        Dim vacio As Boolean = False
        Dim CadCamposVacios As String = ""
        ' It starts True, so tabs other than EMPANEXO and EMPBANCO pass unless an exception
        ' occurs.
        Dim resul_antiguo As Boolean = True

        Try
            ' Besides validating, the check-update branches write to the database (the grid is
            ' reloaded after the save), so they run each time this tab is validated.
            Select Case tablaRel.ToUpper
                Case "EMPANEXO"
                    ' CIF is the only required field on the annex tab. It is tested on its own, so
                    ' CadCamposVacios is assigned rather than appended.
                    If txtempanexo_2.Text = "" Then
                        CadCamposVacios = "CIF" & vbCrLf
                        vacio = True
                    End If
                    If vacio Then
                        MessageBox.Show("Para poder continuar debe rellenar los siguientes campos: " & vbCrLf & CadCamposVacios, "Datos incompletos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        resul_antiguo = False
                    End If
                Case "EMPBANCO"

                    comprobacionDatosBancarios("")

                    ' validarCuenta is the field DC sets. Only when it is True after this call
                    ' does the default bank check get updated.
                    If validarCuenta = False Then
                        resul_antiguo = False
                    Else
                        ActualizarCheckBanco()
                    End If
                Case "EMPDIRECCION"
                    ActualizarCheckDomicilio()
                Case "EMPCONTACTO"
                    ActualizarCheckContacto()
                Case "EMPLOGO"
                    ActualizarCheckLogo()
            End Select
            Return resul_antiguo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatosTab", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

End Class
