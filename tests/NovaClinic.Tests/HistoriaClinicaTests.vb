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

End Class
