Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' H1 a H7: las historias clínicas (049) desde su entrada del menú (opHistoriaClinica_T_General, CargaTabla: la
''' tabla propia HistoriaClinica_T_General de DLLEXTERNAS) y su ficha HistoriaClinica_F_General.
''' </summary>
Public Class HistoriaClinicaTests

    ' Como MenuMDI.CrearEnsambladoTabla para una entrada con CargaTabla.
    Friend Shared Function AbrirHistorias(ByVal mdi As Form) As Object
        Entorno.Preparar()
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUEBAS", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPPRUEBAS"
        Dim tabla As Object = Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Carpeta, "DLLEXTERNAS", "PREHistoriaClinica.dll")).GetType("PREHistoriaClinica.HistoriaClinica_T_General"))
        tabla.NombreForm = "HistoriaClinica_T_General"
        tabla.idConsulta = 1400
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = 1
        tabla.idCfgCampo = 221
        tabla.RefrescarGrid()
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Esperar()
        Return tabla
    End Function

    ' Una historia nueva de la prueba (id 14xx), con su paciente.
    Friend Shared Sub NuevaHistoria(ByVal id As Integer)
        For Each orden In {"DELETE FROM HistoriaClinica WHERE idHistoriaClinica = " & id, "DELETE FROM Paciente WHERE idPaciente = " & id,
                           "INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (" & id & ", 'JUAN', 'PRUEBA', 'HISTORIA')",
                           "INSERT INTO HistoriaClinica (idHistoriaClinica, Nombre, Apellido1, Apellido2, idPaciente, NumHistoria, idResidente) VALUES (" & id & ", 'JUAN', 'PRUEBA', 'HISTORIA', " & id & ", " & id & ", " & id & ")"}
            Datos.EjecutarSQL(orden)
        Next
    End Sub

    Friend Shared Function Ficha(ByVal mdi As Form, ByVal id As Integer) As PREFormFicha.FormFicha
        NuevaHistoria(id)
        Return AbrirFicha(Of PREFormFicha.FormFicha)(AbrirHistorias(mdi), id)
    End Function

    ' H1 y H3: la tabla lista la historia y el doble clic abre su ficha; en cada pestaña se añade, cambia y borra una fila.
    <Fact>
    Public Sub CadaPestañaAñadeCambiaYBorra()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            NuevaHistoria(1481)
            Dim tabla = AbrirHistorias(mdi)
            Assert.Contains(1481, Filas(tabla))
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, 1481)
            Assert.Equal("PREHistoriaClinica.HistoriaClinica_F_General", f.GetType.FullName)
            Assert.Equal("JUAN|PRUEBA", Campo(f, "Text_1").Text & "|" & Campo(f, "Text_2").Text)

            For Each p In {({"hisdiagnosticomedico", "txthisdiagnosticomedico_4", "HisDiagnosticoMedico", "Observaciones"}),
                           ({"hisepisodioclinico", "txthisepisodioclinico_5", "HisEpisodioClinico", "Observaciones"}),
                           ({"hisantecedentespersonal", "txthisantecedentespersonal_2", "HisAntecedentesPersonal", "Medicos"}),
                           ({"hisanotacionesinternas", "txthisanotacionesinternas_3", "HisAnotacionesInternas", "Anotacion"}),
                           ({"hisantecedentesginecologicos", "txthisantecedentesginecologicos_2", "HisAntecedentesGinecologicos", "Antecedentes"}),
                           ({"hispruebassolicitadas", "txthispruebassolicitadas_5", "HisPruebasSolicitadas", "Observaciones"}),
                           ({"hisexploracionclinicaorl", "txthisexploracionclinicaorl_2", "HisExploracionClinicaOrl", "Oido"}),
                           ({"hisexploracionginecologica", "txthisexploracionginecologica_2", "HisExploracionGinecologica", "Exploracion"}),
                           ({"hisexploracionobstetrica", "txthisexploracionobstetrica_5", "HisExploracionObstetrica", "Ecografia"})}
                Dim sql = "SELECT " & p(3) & " FROM " & p(2) & " WHERE idHistoriaClinica = 1481"
                PacienteTests.Pestaña(f, p(0))
                Pulsar(f, "TBtnNuevo")
                Campo(f, p(1)).Text = "Alta " & p(0)
                Pulsar(f, "btnAceptar")
                Assert.Equal("Alta " & p(0), Leer(sql).Rows(0)(0).ToString)
                Pulsar(f, "TBtnEditar")
                Campo(f, p(1)).Text = "Cambio " & p(0)
                Pulsar(f, "btnAceptar")
                Assert.Equal("Cambio " & p(0), Leer(sql).Rows(0)(0).ToString)
                Pulsar(f, "TBtnEliminar")
                Assert.Equal(0, Leer(sql).Rows.Count)
            Next
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar relación:")))
        End Using
    End Sub

    ' H4: un tratamiento con dosis de desayuno y cena calcula su total diario y el fin previsto, se graba y se copia (el
    ' original queda terminado hoy); una toma marcada sin cantidad se lista en frmCamposVacios.
    <Fact>
    Public Sub TratamientoConDosisCopiaYCamposNoValidos()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1482)
            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txthistratamientofarmacologico_5").Text = "1400"
            Campo(f, "txthistratamientofarmacologico_6").Text = "PARACETAMOL 1 G"
            Campo(f, "txthistratamientofarmacologico_8").Text = "20"
            CType(Campo(f, "chkhistratamientofarmacologico_9"), CheckBox).Checked = True
            Campo(f, "txthistratamientofarmacologico_10").Text = "1"
            CType(Campo(f, "chkhistratamientofarmacologico_15"), CheckBox).Checked = True
            Campo(f, "txthistratamientofarmacologico_16").Text = "1"
            CType(Campo(f, "cmbhistratamientofarmacologico_31"), ComboBox).SelectedValue = 1
            CType(Campo(f, "txthistratamientofarmacologico_20"), DateTimePicker).Value = Date.Today
            ' CALCULAR: 2 al día; 20 unidades de periodicidad diaria duran 10 días.
            Pulsar(f, "btnCalcularFecha")
            Assert.Equal("2", Campo(f, "txthistratamientofarmacologico_19").Text)
            Assert.StartsWith(Date.Today.AddDays(10).ToShortDateString, Campo(f, "txthistratamientofarmacologico_32").Text)
            Pulsar(f, "btnAceptar")
            Dim fila = Leer("SELECT idHisTratamientoFarmacologico, NombreMedicamento, TotalDia, FechaPrevistaFin FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482").Rows(0)
            Assert.Equal("PARACETAMOL 1 G|2|" & Date.Today.AddDays(10).ToShortDateString, fila(1) & "|" & fila(2) & "|" & fila(3))
            Dim id As Integer = CInt(fila(0))

            ' Copiar: la copia queda en edición y el original termina hoy.
            Pulsar(f, "btnCopiarTratamiento")
            Dim filas = Leer("SELECT idHisTratamientoFarmacologico, FecFin, NombreMedicamento FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482 ORDER BY idHisTratamientoFarmacologico")
            Assert.Equal(2, filas.Rows.Count)
            Assert.Equal(Date.Today, CDate(filas.Rows(0)("FecFin")))
            Assert.Equal("PARACETAMOL 1 G", filas.Rows(1)("NombreMedicamento"))

            ' La cena marcada sin cantidad: al aceptar, frmCamposVacios la lista y el tratamiento sigue en edición.
            Dim listado As String = Nothing
            Entorno.Cuando(Function(x) x.GetType.Name = "frmCamposVacios",
                           Sub(x)
                               listado = String.Join(";", CType(CType(Campo(x, "GC"), Object).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                               x.Close()
                           End Sub)
            Campo(f, "txthistratamientofarmacologico_16").Text = ""
            Pulsar(f, "btnAceptar")
            Esperar(500)
            Assert.Equal("Cantidad cena: 0", listado)
            Assert.True(Campo(f, "txthistratamientofarmacologico_16").Enabled)
        End Using
    End Sub

End Class
