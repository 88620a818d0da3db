Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La ficha del paciente (051 Paciente_F_General sobre FormFicha) desde su tabla del menú
''' (opPaciente_T_General, tipo de ficha 1, NORMAL) y sus etiquetas (frmEtiquetas).
''' </summary>
Public Class PacienteTests

    Friend Shared Sub Evento(ByVal c As Control, ByVal metodo As String)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Esperar(100)
    End Sub

    ' Elige la pestaña en la rejilla de relaciones de la ficha, como el clic del usuario.
    Friend Shared Sub Pestaña(ByVal f As Form, ByVal tablaRel As String)
        Dim grid = CType(Campo(f, "TDBGridBTN"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) r(0).ToString = tablaRel)
        Evento(grid, "OnClick")
    End Sub

    ' Paciente nuevo; el DNI 12345678 recibe su letra al salir de la casilla y una letra equivocada se avisa;
    ' la edad sigue a la fecha de nacimiento; anexo, domicilio, contacto, banco (con el código de entidad del banco
    ' elegido) y entidad se graban; Aceptar y Cerrar cierran la ficha.
    <Fact>
    Public Sub PacienteNuevoConLetraDelDNIEdadYPestañas()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla)
            Dim id As Integer = f.idTabla
            Assert.Equal("PREPaciente.Paciente_F_General", f.GetType.FullName)
            Campo(f, "text_1").Text = "ANA"
            Campo(f, "text_2").Text = "RUIZ"
            Campo(f, "text_3").Text = "MORA"

            ' Anexo: DNI 12345678 → Z; la letra A se avisa.
            Pestaña(f, "pacanexo")
            Pulsar(f, "TBtnNuevo")
            CType(Campo(f, "cmbpacanexo_4"), ComboBox).SelectedValue = 1
            Campo(f, "txtpacanexo_5").Text = "12345678"
            Evento(Campo(f, "txtpacanexo_5"), "OnLeave")
            Assert.Equal("Z", Campo(f, "txtpacanexo_6").Text)
            Campo(f, "txtpacanexo_6").Text = "a"
            Evento(Campo(f, "txtpacanexo_6"), "OnLeave")
            Assert.Single(Entorno.Mensajes, Function(m) m.StartsWith("Letra del D.N.I.") AndAlso m.Contains("debe ser Z"))
            Campo(f, "txtpacanexo_6").Text = "Z"
            CType(Campo(f, "txtpacanexo_2"), DateTimePicker).Value = Date.Today.AddYears(-40).AddDays(1)
            Assert.Equal("39", Campo(f, "txtpacanexo_3").Text)
            Pulsar(f, "btnAceptar")
            Dim anexo = Leer("SELECT idTipIdentificacion, NumIdentificador, Letra, Edad FROM PacAnexo WHERE idPaciente = " & id).Rows(0)
            Assert.Equal("1|12345678|Z|39", String.Join("|", anexo.ItemArray))

            ' Domicilio, contacto y banco.
            Pestaña(f, "pacdomicilio")
            Pulsar(f, "TBtnNuevo")
            CType(Campo(f, "cmbpacdomicilio_2"), ComboBox).SelectedValue = 1
            Campo(f, "txtpacdomicilio_3").Text = "Calle Mayor 1"
            Campo(f, "txtpacdomicilio_4").Text = "Madrid"
            Pulsar(f, "btnAceptar")
            Assert.Equal("Calle Mayor 1|Madrid|1", String.Join("|", Leer("SELECT Domicilio, Poblacion, idTipDomicilio FROM PacDomicilio WHERE idPaciente = " & id).Rows(0).ItemArray))
            Pestaña(f, "paccontacto")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtpaccontacto_2").Text = "600000001"
            Pulsar(f, "btnAceptar")
            Assert.Equal("600000001", Leer("SELECT Opcion FROM PacContacto WHERE idPaciente = " & id).Rows(0)(0))
            Pestaña(f, "pacbanco")
            Pulsar(f, "TBtnNuevo")
            CType(Campo(f, "cmbpacbanco_2"), ComboBox).SelectedValue = 1601
            Campo(f, "txtpacbanco_6").Text = "0123456789"
            Pulsar(f, "btnAceptar")
            Assert.Equal("0049|0123456789", String.Join("|", Leer("SELECT Entidad, Cuenta FROM PacBanco WHERE idPaciente = " & id).Rows(0).ItemArray))

            ' Entidad: la búsqueda (FRMBuscar de entfacturable) rellena la entidad elegida.
            Dim idEntidad As Integer = CInt(Leer("SELECT MIN(idEntFacturable) FROM EntFacturable WHERE idEntFacturable > 0").Rows(0)(0))
            Pestaña(f, "rlentpac")
            Pulsar(f, "TBtnNuevo")
            Entorno.Cuando(Function(x) x.GetType.Name = "FRMBuscar",
                           Sub(x)
                               Dim grid = CType(Campo(x, "TDBGBuscar"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                               grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = idEntidad)
                               Evento(grid, "OnDoubleClick")
                           End Sub)
            Pulsar(f, "BtnEntidad")
            Esperar(500)
            Assert.Equal(idEntidad.ToString, Campo(f, "txtrlentpac_2").Text)
            Campo(f, "txtrlentpac_5").Text = "T-1"
            Pulsar(f, "btnAceptar")
            Assert.Equal(idEntidad & "|T-1", String.Join("|", Leer("SELECT idEntFacturable, Tarjeta FROM RlEntPac WHERE idPaciente = " & id).Rows(0).ItemArray))

            Pulsar(f, "TBtnAceptar")
            Assert.Equal("ANA|RUIZ|MORA", String.Join("|", Leer("SELECT Nombre, Apellido1, Apellido2 FROM Paciente WHERE idPaciente = " & id).Rows(0).ItemArray))
            Assert.Equal("Letra del D.N.I.", String.Join(" || ", Entorno.Mensajes.Select(Function(m) m.Split(":"c)(0))))

            ' Abierto de nuevo, el anexo muestra la fecha de nacimiento grabada.
            Assert.True(f.IsDisposed)
            tabla.RefrescarGrid()
            f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, id)
            Pestaña(f, "pacanexo")
            Assert.Equal(Date.Today.AddYears(-40).AddDays(1), CType(Campo(f, "txtpacanexo_2"), DateTimePicker).Value.Date)
            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    ' Configurar Lista del combo Sexo (clic derecho) se cierra con un Cerrar y el combo se recarga sin avisos.
    <Fact>
    Public Sub ConfigurarListaDelSexoSeCierraSinAvisos()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL"), 1202)
            Pestaña(f, "pacanexo")
            HistoriaClinicaTests.ConfigurarListaYCerrar(f, "cmbpacanexo_8")
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' De Anexo a Entidad sin errores: la casilla Activo se enlaza a la tabla de Entidad, no a la Letra del Anexo.
    <Fact>
    Public Sub EntidadDespuesDelAnexoSinErrores()
        Dim errores As New List(Of String)
        Dim anotar As Threading.ThreadExceptionEventHandler = Sub(o, ev) errores.Add(ev.Exception.Message)
        AddHandler Application.ThreadException, anotar
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL"), 1500)
            Pestaña(f, "rlentpac")
            Esperar()
            f.Dispose()
        End Using
        RemoveHandler Application.ThreadException, anotar
        Assert.Empty(errores)
    End Sub

    ' La pestaña Consultas de la ficha lista las citas del paciente en la agenda.
    <Fact>
    Public Sub ConsultasListaLasCitasDelPaciente()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM AgeCita WHERE idPaciente = 1491")
        Datos.EjecutarSQL("DELETE FROM Paciente WHERE idPaciente = 1491")
        Datos.EjecutarSQL("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1491, 'LUIS', 'CITA', 'DOS')")
        Dim cita As Integer = Datos.CalcularIdMaximo("AgeCita")
        Datos.EjecutarSQL("INSERT INTO AgeCita (idAgeCita, idTipAgecita, Fecha, HoraInicio, HoraFin, idPaciente, Observaciones) VALUES (" &
                          cita & ", 1, '03/05/2027', '10:00', '10:30', 1491, 'Primera'), (" & cita + 1 & ", 11, '10/05/2027', '11:00', '11:30', 1491, 'Revisión')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL"), 1491)
            Pestaña(f, "paccitas")
            Dim citas = CType(CType(Campo(f, "TDBGrid1"), C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource, DataTable)
            Assert.Equal({"03/05/2027 10:00 Consulta Primera", "10/05/2027 11:00 Revisión Revisión"},
                         citas.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("Fecha")).ToString("dd/MM/yyyy") & " " & r("HoraInicio").ToString & " " & r("DesTipAgeCita").ToString & " " & r("Observaciones").ToString).ToArray)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' "Imprimir Etiquetas" de la pestaña Contacto abre las etiquetas del paciente; las casillas 3:2 (inicio) y
    ' 8:3 (fin) fijan las posiciones 8 y 24 y las etiquetas se imprimen sin error.
    <Fact>
    Public Sub EtiquetasDesdeLaPosicionElegida()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM Paciente WHERE idPaciente = 1490")
        Datos.EjecutarSQL("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1490, 'EVA', 'SOL', 'PAZ')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Paciente_T_General", 211, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, 1490)
            Pestaña(f, "paccontacto")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtpaccontacto_2").Text = "600000002"
            Dim etiquetas As Form = Nothing
            Entorno.Cuando(Function(x) x.GetType.Name = "frmEtiquetas",
                           Sub(x)
                               etiquetas = x
                               Assert.Equal("SOL PAZ, EVA", Campo(x, "txtPaciente").Text)
                               CType(Campo(x, "RadioButton1"), RadioButton).Checked = True
                               CType(Campo(x, "btnEt32"), Button).PerformClick()
                               CType(Campo(x, "btnEt83"), Button).PerformClick()
                               Assert.Equal("3:2|8:3", Campo(x, "TxtIniEti").Text & "|" & Campo(x, "TxtFinEti").Text)
                               Assert.Equal(ComponentFactory.Krypton.Toolkit.ButtonStyle.Command, CType(Campo(x, "btnEt31"), ComponentFactory.Krypton.Toolkit.KryptonButton).ButtonStyle)
                               Assert.Equal(ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone, CType(Campo(x, "btnEt83"), ComponentFactory.Krypton.Toolkit.KryptonButton).ButtonStyle)
                               ' Imprimir fuera del temporizador de Entorno, que así sigue contestando los mensajes.
                               x.BeginInvoke(New Action(Sub()
                                                            CType(Campo(x, "TBtnImprimirEtiquetas"), Button).PerformClick()
                                                            CType(Campo(x, "TBtnCancelar"), Button).PerformClick()
                                                        End Sub))
                           End Sub)
            Pulsar(f, "btnimpetiquetas")
            Assert.NotNull(etiquetas)
            Assert.True(etiquetas.IsDisposed OrElse Not etiquetas.Visible)
            ' Aquí no hay impresora: las etiquetas llegan a PrintToPrinter, que avisa de ello; ningún otro mensaje.
            Assert.Equal("PREPaciente: No printers are installed.", String.Join(" || ", Entorno.Mensajes))
        End Using
    End Sub

End Class
