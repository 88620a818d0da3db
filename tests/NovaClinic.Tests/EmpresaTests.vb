Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La ficha de la empresa (002 Empresa_F_General sobre FormFicha) desde su tabla del menú
''' (opEmpresa_T_General, tipo de ficha 1, NORMAL).
''' </summary>
Public Class EmpresaTests

    ' Contesta el diálogo de archivo o de carpeta que se abra con su botón de aceptar, escribiendo antes el
    ' nombre de archivo dado (si lo hay) en su cuadro de nombre.
    Private Shared Sub AceptarDialogo(Optional ByVal archivo As String = Nothing)
        ' Dialog forms are matched by type name because the type is not referenced directly.
        Entorno.Cuando(Function(x) x.GetType.Name = "DialogForm",
                       Sub(x)
                           If archivo IsNot Nothing Then
                               ' The first DropDown-style combo box among all nested controls is
                               ' taken as the file-name box.
                               Dim nombre = Todos(x).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                               nombre.Text = archivo
                           End If
                           x.AcceptButton.PerformClick()
                       End Sub)
    End Sub

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        ' Flattens the tree depth-first: each child, then its own descendants.
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    ' La empresa de ejemplo abierta desde la tabla: una cuenta con los dígitos de control comprobados (la
    ' errónea se rechaza con su mensaje), un domicilio de facturación que crea el de envío, el logo elegido
    ' con el diálogo de archivo, las rutas de contabilidad con el de carpeta; la cabecera vacía se rechaza y,
    ' rellena, se graba.
    <Fact>
    Public Sub EmpresaConCuentaDomiciliosLogoYRutasGrabada()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        ' An 8×8 PNG written into RECURSOS gives the logo dialog a real image file to load.
        Dim logo = Path.Combine(Carpeta, "RECURSOS", "logo_prueba.png")
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(logo, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Empresa_T_General", 512, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, 1)
            Assert.Equal("PREEmpresa.Empresa_F_General", f.GetType.FullName)

            PersonalTests.Pestaña(f, "empbanco")
            Pulsar(f, "TBtnNuevo")
            ' Choosing the bank fills its entity code into txtempbanco_2.
            CType(Campo(f, "cmbempbanco_9"), ComboBox).SelectedValue = 1603
            Assert.Equal("2100", Campo(f, "txtempbanco_2").Text)
            Campo(f, "txtempbanco_3").Text = "0418"
            Campo(f, "txtempbanco_4").Text = "46"
            Campo(f, "txtempbanco_5").Text = "0200051332"
            Pulsar(f, "btnAceptar")
            ' With check digits "46" the account is refused with this single message. The field is
            ' painted red and nothing is saved.
            Assert.Equal({"Dato Erroneo: Algun dato Bancario Erroneo, Introduzca la Cuenta correctamente"}, Entorno.Mensajes)
            Assert.Equal(Drawing.Color.Red, Campo(f, "txtempbanco_4").BackColor)
            Campo(f, "txtempbanco_4").Text = "45"
            Pulsar(f, "btnAceptar")
            ' The first account saved for the company is stored as Predeterminado.
            Assert.Equal("2100|0418|45|0200051332|True", String.Join("|", Leer("SELECT Entidad, Oficina, DigitoControl, NCuenta, Predeterminado FROM EmpBanco WHERE idEmpresa = 1").Rows(0).ItemArray))

            PersonalTests.Pestaña(f, "empdireccion")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtempdireccion_2").Text = "Calle Real 5"
            Campo(f, "txtempdireccion_3").Text = "Torrelavega"
            Campo(f, "txtempdireccion_4").Text = "39300"
            CType(Campo(f, "cmbempdireccion_5"), ComboBox).SelectedValue = 39
            CType(Campo(f, "cmbempdireccion_8"), ComboBox).SelectedValue = 4
            Pulsar(f, "btnAceptar")
            ' Saving the type 4 address asks about creating the shipping address. The answer set
            ' by Responder leads to the type 5 copy below.
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("CREAR DIRECCIÓN ENVIO"))
            Dim domicilios = Leer("SELECT idTipDomicilio, Direccion, Poblacion, CP, idTipProvincia FROM EmpDireccion WHERE idEmpresa = 1 ORDER BY idTipDomicilio")
            Assert.Equal({"4|Calle Real 5|Torrelavega|39300|39", "5|Calle Real 5|Torrelavega|39300|39"}, domicilios.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))

            PersonalTests.Pestaña(f, "emplogo")
            Pulsar(f, "TBtnNuevo")
            ' The handler must be registered before the button opens the modal dialog, and it
            ' types the logo path into the name box.
            AceptarDialogo(logo)
            Pulsar(f, "BtnLogo")
            Assert.Equal(logo, Campo(f, "txtemplogo_2").Text)
            Assert.NotNull(CType(Campo(f, "PictureBoxLogo"), PictureBox).BackgroundImage)
            Pulsar(f, "btnAceptar")
            Assert.Equal(logo, Leer("SELECT Ruta FROM EmpLogo WHERE idEmpresa = 1").Rows(0)(0))

            PersonalTests.Pestaña(f, "empcontabilidad")
            Pulsar(f, "TBtnNuevo")
            ' The folder dialog is a private field, so reflection presets SelectedPath. Accepting
            ' it for both buttons gives both fields the same folder.
            Dim dialogo = CType(f.GetType.GetField("_FolderBrowserDialog1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FolderBrowserDialog)
            dialogo.SelectedPath = Path.Combine(Carpeta, "RECURSOS")
            AceptarDialogo()
            Pulsar(f, "BtnRuta")
            AceptarDialogo()
            Pulsar(f, "BtnRuta2")
            Assert.Equal(Path.Combine(Carpeta, "RECURSOS"), Campo(f, "txtempcontabilidad_2").Text)
            Assert.Equal(Path.Combine(Carpeta, "RECURSOS"), Campo(f, "txtempcontabilidad_7").Text)
            Campo(f, "txtempcontabilidad_3").Text = "700"
            Pulsar(f, "btnAceptar")
            Assert.Equal(Path.Combine(Carpeta, "RECURSOS") & "|700", String.Join("|", Leer("SELECT RutaContabilidad, CCVentas FROM EmpContabilidad WHERE idEmpresa = 1").Rows(0).ItemArray))
            ' After one accounting row is saved, Nuevo is disabled on that tab.
            Assert.False(Campo(f, "TBtnNuevo").Enabled)

            Entorno.Mensajes.Clear()
            Campo(f, "text_2").Text = ""
            Pulsar(f, "TBtnGuardar")
            Assert.Equal({"Datos incompletos: Para poder continuar debe rellenar los siguientes campos: " & vbCrLf & "Razón Social" & vbCrLf}, Entorno.Mensajes)
            Campo(f, "text_2").Text = "Policlínicas NovaClinic, S.A."
            Pulsar(f, "TBtnGuardar")
            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
            Assert.Equal("Policlínicas NovaClinic, S.A.", Leer("SELECT RazonSocial FROM Empresa WHERE idEmpresa = 1").Rows(0)(0))
            ' Mensajes was cleared before the empty-field check, so that message is the only one
            ' expected.
            Assert.Single(Entorno.Mensajes)
        End Using
        ' Removes the logo and the detail rows and restores the company name, so the test can run
        ' again from the same data.
        File.Delete(logo)
        For Each t In {"EmpBanco", "EmpDireccion", "EmpLogo", "EmpContabilidad"}
            Datos.EjecutarSQL("DELETE FROM " & t & " WHERE idEmpresa = 1")
        Next
        Datos.EjecutarSQL("UPDATE Empresa SET RazonSocial = 'Policlínicas NovaClinic, S.L.' WHERE idEmpresa = 1")
    End Sub

End Class
