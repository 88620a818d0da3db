Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Las historias clínicas (049) desde su entrada del menú (opHistoriaClinica_T_General, CargaTabla: la
''' tabla propia HistoriaClinica_T_General de DLLEXTERNAS) y su ficha HistoriaClinica_F_General.
''' </summary>
Public Class HistoriaClinicaTests

    ' Como MenuMDI.CrearEnsambladoTabla para una entrada con CargaTabla.
    Friend Shared Function AbrirHistorias(ByVal mdi As Form) As Object
        ' Loads PREHistoriaClinica.dll by path from the DLLEXTERNAS folder under Carpeta and
        ' creates HistoriaClinica_T_General through reflection, so the test has no compile-time
        ' reference to it. Because tabla is Object, NombreForm, idConsulta, DtSeguridad, idUsuario
        ' and idCfgCampo are set late-bound. This needs Option Strict Off. Each call opens a new
        ' table window under mdi.
        Entorno.Preparar()
        ' CargarSeguridad receives new, never-shown navigator and nav bar controls. The table it
        ' returns is named TMPPRUEBAS again before it becomes DtSeguridad.
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPPRUEBAS", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPPRUEBAS"
        Dim tabla As Object = Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Carpeta, "DLLEXTERNAS", "PREHistoriaClinica.dll")).GetType("PREHistoriaClinica.HistoriaClinica_T_General"))
        tabla.NombreForm = "HistoriaClinica_T_General"
        tabla.idConsulta = 1400
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = 1
        tabla.idCfgCampo = 221
        ' RefrescarGrid runs before AbrirVentana, so the grid already holds its rows when the
        ' window opens; Filas(tabla) in the tests reads those rows.
        tabla.RefrescarGrid()
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Esperar()
        Return tabla
    End Function

    ' Una historia nueva de la prueba (id 14xx), con su paciente.
    Friend Shared Sub NuevaHistoria(ByVal id As Integer)
        ' Each row is deleted before it is inserted, so the method can run again with the same id.
        ' The history row, whose idPaciente points at the patient, is removed before that patient.
        ' One number serves as history id, patient id and NumHistoria.
        For Each orden In {"DELETE FROM HistoriaClinica WHERE idHistoriaClinica = " & id, "DELETE FROM Paciente WHERE idPaciente = " & id,
                           "INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (" & id & ", 'JUAN', 'PRUEBA', 'HISTORIA')",
                           "INSERT INTO HistoriaClinica (idHistoriaClinica, Nombre, Apellido1, Apellido2, idPaciente, NumHistoria) VALUES (" & id & ", 'JUAN', 'PRUEBA', 'HISTORIA', " & id & ", " & id & ")"}
            Datos.EjecutarSQL(orden)
        Next
    End Sub

    ''' <summary>
    ''' Recreates the history rows, then opens a new history table under mdi and from it the record
    ''' form of that id.
    ''' </summary>
    Friend Shared Function Ficha(ByVal mdi As Form, ByVal id As Integer) As PREFormFicha.FormFicha
        NuevaHistoria(id)
        Return AbrirFicha(Of PREFormFicha.FormFicha)(AbrirHistorias(mdi), id)
    End Function

    ' La tabla lista la historia y el doble clic abre su ficha; en cada pestaña se añade, cambia y borra una fila.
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
            ' The header fields must show the id and the three names NuevaHistoria inserted for
            ' 1481.
            Assert.Equal("1481|JUAN|PRUEBA|HISTORIA", Campo(f, "Text_0").Text & "|" & Campo(f, "Text_2").Text & "|" & Campo(f, "Text_3").Text & "|" & Campo(f, "Text_4").Text)

            ' Each array holds four items, in order: the tab name, the text box on that tab, the
            ' table behind it and the column that box writes. p(0) and p(1) drive the form, and
            ' p(2) and p(3) build the check query. Testing another tab means adding one more array
            ' of four.
            For Each p In {({"hisdiagnosticomedico", "txthisdiagnosticomedico_4", "HisDiagnosticoMedico", "Observaciones"}),
                           ({"hisepisodioclinico", "txthisepisodioclinico_5", "HisEpisodioClinico", "Observaciones"}),
                           ({"hisantecedentespersonal", "txthisantecedentespersonal_2", "HisAntecedentesPersonal", "Medicos"}),
                           ({"hisanotacionesinternas", "txthisanotacionesinternas_3", "HisAnotacionesInternas", "Anotacion"}),
                           ({"hisantecedentesginecologicos", "txthisantecedentesginecologicos_2", "HisAntecedentesGinecologicos", "Antecedentes"}),
                           ({"hispruebassolicitadas", "txthispruebassolicitadas_5", "HisPruebasSolicitadas", "Observaciones"}),
                           ({"hisexploracionclinicaorl", "txthisexploracionclinicaorl_2", "HisExploracionClinicaOrl", "Oido"}),
                           ({"hisexploracionginecologica", "txthisexploracionginecologica_2", "HisExploracionGinecologica", "Exploracion"}),
                           ({"hisexploracionobstetrica", "txthisexploracionobstetrica_5", "HisExploracionObstetrica", "Ecografia"})}
                ' The query filters by history only. Rows(0) is the row just added because each
                ' pass deletes its own row before the next tab.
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
            ' Messages that begin with "Eliminar relación:" are tolerated; any other collected
            ' message fails the test.
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar relación:")))
        End Using
    End Sub

    ' Un tratamiento con dosis de desayuno y cena calcula su total diario y el fin previsto, se graba y se copia (el
    ' original queda terminado hoy); una toma marcada sin cantidad se lista en frmCamposVacios.
    <Fact>
    Public Sub TratamientoConDosisCopiaYCamposNoValidos()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        ' Earlier treatments of 1482 are removed, so the query after Aceptar sees exactly one row
        ' and the query after the copy sees exactly two.
        Datos.EjecutarSQL("DELETE FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1482)
            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            Pulsar(f, "TBtnNuevo")
            ' Field _8 holds 20 units. _9/_10 hold breakfast ticked with 1, and _15/_16 hold
            ' dinner ticked with 1. Combo _31 gets value 1, and _20 holds the start, today.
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
            ' Breakfast 1 plus dinner 1 gives a daily total of 2 in _19. Then 20 units at 2 a day
            ' last 10 days, so the end in _32 is today plus 10. StartsWith lets the field carry
            ' text after the short date.
            Assert.Equal("2", Campo(f, "txthistratamientofarmacologico_19").Text)
            Assert.StartsWith(Date.Today.AddDays(10).ToShortDateString, Campo(f, "txthistratamientofarmacologico_32").Text)
            Pulsar(f, "btnAceptar")
            Dim fila = Leer("SELECT idHisTratamientoFarmacologico, NombreMedicamento, TotalDia, FechaPrevistaFin FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482").Rows(0)
            ' The row values are joined as text, so the stored FechaPrevistaFin must print exactly
            ' like ToShortDateString in the current culture.
            Assert.Equal("PARACETAMOL 1 G|2|" & Date.Today.AddDays(10).ToShortDateString, fila(1) & "|" & fila(2) & "|" & fila(3))
            Dim id As Integer = CInt(fila(0))

            ' Copiar: la copia queda en edición y el original termina hoy.
            Pulsar(f, "btnCopiarTratamiento")
            ' Ordered by id, the first row is the treatment that was copied, and its FecFin must
            ' now be today. The second is the copy, carrying the same medicine name.
            Dim filas = Leer("SELECT idHisTratamientoFarmacologico, FecFin, NombreMedicamento FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482 ORDER BY idHisTratamientoFarmacologico")
            Assert.Equal(2, filas.Rows.Count)
            Assert.Equal(Date.Today, CDate(filas.Rows(0)("FecFin")))
            Assert.Equal("PARACETAMOL 1 G", filas.Rows(1)("NombreMedicamento"))

            ' La cena marcada sin cantidad: al aceptar, frmCamposVacios la lista y el tratamiento sigue en edición.
            Dim listado As String = Nothing
            ' The handler is registered before the Aceptar click that should open frmCamposVacios.
            ' It joins the first column of every row of that form's GC DataTable with ';' and
            ' closes the form.
            Entorno.Cuando(Function(x) x.GetType.Name = "frmCamposVacios",
                           Sub(x)
                               ' Campo returns a Control; casting it to Object makes the
                               ' DataSource call late-bound, so it reaches the grid's own
                               ' property.
                               listado = String.Join(";", CType(CType(Campo(x, "GC"), Object).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                               x.Close()
                           End Sub)
            ' Dinner stays ticked while its quantity is cleared. Aceptar must then list "Cantidad
            ' cena: 0", and the quantity box must stay enabled, so the treatment is still being
            ' edited.
            Campo(f, "txthistratamientofarmacologico_16").Text = ""
            Pulsar(f, "btnAceptar")
            Esperar(500)
            Assert.Equal("Cantidad cena: 0", listado)
            Assert.True(Campo(f, "txthistratamientofarmacologico_16").Enabled)
        End Using
    End Sub

    ' Calculado con desayuno y cena, quitada la cena y marcado el visado: el fin del visado sale del total diario que
    ' queda (20 unidades a 1 al día, 20 días); cambiada la dosis y luego el inicio del visado, del total nuevo.
    <Fact>
    Public Sub VisadoTrasQuitarUnaTomaUsaElTotalQueQueda()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        ' Clears treatments of 1482 so leftovers from the other tests on this history do not
        ' affect the form.
        Datos.EjecutarSQL("DELETE FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1482)
            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txthistratamientofarmacologico_6").Text = "PARACETAMOL 1 G"
            Campo(f, "txthistratamientofarmacologico_8").Text = "20"
            CType(Campo(f, "chkhistratamientofarmacologico_9"), CheckBox).Checked = True
            Campo(f, "txthistratamientofarmacologico_10").Text = "1"
            CType(Campo(f, "chkhistratamientofarmacologico_15"), CheckBox).Checked = True
            Campo(f, "txthistratamientofarmacologico_16").Text = "1"
            CType(Campo(f, "cmbhistratamientofarmacologico_31"), ComboBox).SelectedValue = 1
            CType(Campo(f, "txthistratamientofarmacologico_20"), DateTimePicker).Value = Date.Today
            ' After Calcular with both doses, dinner is unticked and the visa is ticked with start
            ' today. Then _19 and the visa end _25 are read with no second Calcular, so they must
            ' update on these changes alone.
            Pulsar(f, "btnCalcularFecha")
            CType(Campo(f, "chkhistratamientofarmacologico_15"), CheckBox).Checked = False
            CType(Campo(f, "txthistratamientofarmacologico_24"), DateTimePicker).Value = Date.Today
            CType(Campo(f, "chkhistratamientofarmacologico_23"), CheckBox).Checked = True
            Assert.Equal("1", Campo(f, "txthistratamientofarmacologico_19").Text)
            Assert.Equal(Date.Today.AddDays(20), CType(Campo(f, "txthistratamientofarmacologico_25"), DateTimePicker).Value.Date)
            ' Con 2 en el desayuno y el visado desde mañana: 10 días desde mañana.
            Campo(f, "txthistratamientofarmacologico_10").Text = "2"
            CType(Campo(f, "txthistratamientofarmacologico_24"), DateTimePicker).Value = Date.Today.AddDays(1)
            Assert.Equal(Date.Today.AddDays(11), CType(Campo(f, "txthistratamientofarmacologico_25"), DateTimePicker).Value.Date)
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

    ' Marcado el visado, su inicio pasado a mañana, desmarcado y vuelto a marcar: el inicio sigue siendo mañana y el fin
    ' sale de él (20 unidades a 1 al día, 20 días), no del fin anterior.
    <Fact>
    Public Sub VisadoVueltoAMarcarConservaSuInicio()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("DELETE FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = 1482")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1482)
            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txthistratamientofarmacologico_6").Text = "PARACETAMOL 1 G"
            Campo(f, "txthistratamientofarmacologico_8").Text = "20"
            CType(Campo(f, "chkhistratamientofarmacologico_9"), CheckBox).Checked = True
            Campo(f, "txthistratamientofarmacologico_10").Text = "1"
            CType(Campo(f, "cmbhistratamientofarmacologico_31"), ComboBox).SelectedValue = 1
            CType(Campo(f, "txthistratamientofarmacologico_20"), DateTimePicker).Value = Date.Today
            Pulsar(f, "btnCalcularFecha")
            ' _23 is the visa check box, _24 its start and _25 its end.
            Dim visado = CType(Campo(f, "chkhistratamientofarmacologico_23"), CheckBox)
            Dim inicio = CType(Campo(f, "txthistratamientofarmacologico_24"), DateTimePicker)
            Dim fin = CType(Campo(f, "txthistratamientofarmacologico_25"), DateTimePicker)
            visado.Checked = True
            ' With start today plus 1 and 20 days at 1 a day, the end is today plus 21.
            inicio.Value = Date.Today.AddDays(1)
            Assert.Equal(Date.Today.AddDays(21), fin.Value.Date)
            ' After unticking and ticking again, the start must still be tomorrow and the end
            ' still today plus 21. A reset of the start to today would give today plus 20 instead.
            visado.Checked = False
            visado.Checked = True
            Assert.Equal(Date.Today.AddDays(1), inicio.Value.Date)
            Assert.Equal(Date.Today.AddDays(21), fin.Value.Date)
            Assert.Empty(Entorno.Mensajes)
        End Using
    End Sub

    ' El formulario suelto de tratamiento (frmTratamientoFarmacologico), nuevo, con 20 unidades a 1 al día desde hoy.
    Private Shared Function TratamientoSuelto() As Form
        ' frmTratamientoFarmacologico is created by reflection with 1482, 0 and value 0 of its
        ' nested AccionARealizar enum. Enum.ToObject gives that 0 the enum's type for the
        ' constructor call.
        Entorno.Preparar()
        Dim tipo = Assembly.LoadFrom(Path.Combine(Carpeta, "DLLEXTERNAS", "PREHistoriaClinica.dll")).GetType("PREHistoriaClinica.frmTratamientoFarmacologico")
        Dim f = CType(Activator.CreateInstance(tipo, {1482, 0, [Enum].ToObject(tipo.GetNestedType("AccionARealizar"), 0)}), Form)
        f.Show()
        ' Same inputs as the record-form tests but without dinner: 20 units, breakfast 1, combo 1,
        ' start today. That gives a daily total of 1 and 20 days.
        Campo(f, "txthistratamientofarmacologico_8").Text = "20"
        CType(Campo(f, "chkhistratamientofarmacologico_9"), CheckBox).Checked = True
        Campo(f, "txthistratamientofarmacologico_10").Text = "1"
        CType(Campo(f, "cmbhistratamientofarmacologico_31"), ComboBox).SelectedValue = 1
        CType(Campo(f, "txthistratamientofarmacologico_20"), DateTimePicker).Value = Date.Today
        Return f
    End Function

    ' CALCULAR en frmTratamientoFarmacologico da el total diario y el fin previsto (20 días).
    <Fact>
    Public Sub TratamientoSueltoCalculaTotalYFinPrevisto()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Using f = TratamientoSuelto()
            ' Calcular must give 1 in _19 and an end text beginning with today plus 20 in the
            ' form's short date format.
            Pulsar(f, "btnCalcularFecha")
            Assert.Equal("1", Campo(f, "txthistratamientofarmacologico_19").Text)
            Assert.StartsWith(Date.Today.AddDays(20).ToShortDateString, Campo(f, "txthistratamientofarmacologico_32").Text)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' En frmTratamientoFarmacologico, el visado marcado, su inicio pasado a mañana, desmarcado y vuelto a marcar conserva
    ' el inicio; el fin sale de él (20 días).
    <Fact>
    Public Sub TratamientoSueltoVisadoVueltoAMarcarConservaSuInicio()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Using f = TratamientoSuelto()
            Dim visado = CType(Campo(f, "chkhistratamientofarmacologico_23"), CheckBox)
            Dim inicio = CType(Campo(f, "txthistratamientofarmacologico_24"), DateTimePicker)
            Dim fin = CType(Campo(f, "txthistratamientofarmacologico_25"), DateTimePicker)
            ' The same visa sequence as on the record form, here on the standalone form: start
            ' tomorrow gives an end of today plus 21, and ticking again must keep both.
            visado.Checked = True
            inicio.Value = Date.Today.AddDays(1)
            Assert.Equal(Date.Today.AddDays(21), fin.Value.Date)
            visado.Checked = False
            visado.Checked = True
            Assert.Equal(Date.Today.AddDays(1), inicio.Value.Date)
            Assert.Equal(Date.Today.AddDays(21), fin.Value.Date)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Elige en la búsqueda (frmBuscar) la fila de la primera columna dada, con doble clic.
    Friend Shared Sub ElegirEnBuscar(ByVal id As Integer)
        ' The handler looks in the search's DataTable for the row whose first column equals id and
        ' focuses it. It then finds a DataGridView among GC's children or grandchildren, points at
        ' that row with BuscarTests.Apuntar and raises OnDoubleClick. FindIndex gives -1 when no
        ' row matches, and that -1 becomes the focused handle.
        Entorno.Cuando(Function(x) TypeOf x Is PREHerramientaBuscarAG.frmBuscar,
                       Sub(x)
                           Dim b = CType(x, PREHerramientaBuscarAG.frmBuscar)
                           b.GV.FocusedRowHandle = CType(b.GC.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = id)
                           ' Direct children of GC come first in the Concat, then the children of
                           ' each child; First throws if neither level has a DataGridView.
                           Dim rejilla = b.GC.Controls.OfType(Of DataGridView).Concat(b.GC.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of DataGridView))).First
                           BuscarTests.Apuntar(rejilla, b.GV.FocusedRowHandle)
                           PacienteTests.Evento(rejilla, "OnDoubleClick")
                       End Sub)
    End Sub

    ' El diagnóstico toma el CIE-10 y el episodio de sus búsquedas; el tratamiento, el medicamento de la suya.
    <Fact>
    Public Sub BusquedasDeCIE10EpisodioYMedicamento()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        NuevaHistoria(1483)
        ' Episode 1483 is what ElegirEnBuscar(1483) picks later, and its Observaciones text is
        ' expected in field _10.
        Datos.EjecutarSQL("INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, FecInicio, Cronico, Observaciones) VALUES (1483, 1483, '01/03/2026', 0, 'Catarro')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirHistorias(mdi), 1483)
            PacienteTests.Pestaña(f, "hisdiagnosticomedico")
            Pulsar(f, "TBtnNuevo")
            ' The search handler is registered before the button that opens frmBuscar. Picking
            ' CIE-10 id 2 must fill id, code and description.
            ElegirEnBuscar(2)
            Pulsar(f, "BtnBuscarDiagCie10_medico")
            Assert.Equal("2|J45.9|Asma, no especificada", Campo(f, "txthisdiagnosticomedico_2").Text & "|" & Campo(f, "txthisdiagnosticomedico_7").Text & "|" & Campo(f, "txthisdiagnosticomedico_6").Text)
            ElegirEnBuscar(1483)
            Pulsar(f, "BtnBuscarEpisodioClinico_medico")
            Assert.Equal("1483|Catarro", Campo(f, "txthisdiagnosticomedico_5").Text & "|" & Campo(f, "txthisdiagnosticomedico_10").Text)
            Pulsar(f, "btnAceptar")
            ' The saved diagnosis must hold the chosen CIE-10 id and code and the episode id 1483.
            Assert.Equal("2|J45.9|1483", String.Join("|", Leer("SELECT idDiagCIE10, CodigoCIE10, idHisEpisodioClinico FROM HisDiagnosticoMedico WHERE idHistoriaClinica = 1483").Rows(0).ItemArray))

            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            Pulsar(f, "TBtnNuevo")
            ' Medicine 1401 brings its name and its units (40) into _5, _6 and _8. Cancel then
            ' drops the unsaved treatment.
            ElegirEnBuscar(1401)
            Pulsar(f, "BtnBuscarMedicamento")
            Assert.Equal("1401|IBUPROFENO 600 MG|40", Campo(f, "txthistratamientofarmacologico_5").Text & "|" & Campo(f, "txthistratamientofarmacologico_6").Text & "|" & Campo(f, "txthistratamientofarmacologico_8").Text)
            Pulsar(f, "btnCancelar")
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Elige la opción de un menú de la ficha (ContextMenuStrip del diseñador), como el clic del usuario.
    Friend Shared Sub ElegirMenu(ByVal f As Object, ByVal menu As String, ByVal opcion As String)
        ' The menu property is read by name with public and non-public flags, so f may be a record
        ' form or the history table. ToolStrip.OnItemClicked is invoked with the named item, and
        ' then the method waits 300. Items(opcion) looks items up by Name and gives Nothing for an
        ' unknown name.
        Dim cm = CType(f.GetType.GetProperty(menu, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f), ContextMenuStrip)
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cm, {New ToolStripItemClickedEventArgs(cm.Items(opcion))})
        Esperar(300)
    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth-first with an explicit stack and collects every
    ''' DataGridView. It turns each grid's DataTable into text: fields joined by ',', rows by ';'
    ''' and grids by ' / '. For example, a grid with one row (1486, 1486, JUAN, …) gives
    ''' "1486,1486,JUAN,…" with no ';'. Every grid found must be bound to a DataTable.
    ''' </summary>
    Friend Shared Function TextoInforme(ByVal informe As Form) As String
        Dim rejillas As New List(Of DataGridView)
        Dim pendientes As New Stack(Of Control)({informe})
        Do While pendientes.Count > 0
            Dim c = pendientes.Pop
            If TypeOf c Is DataGridView Then rejillas.Add(CType(c, DataGridView))
            For Each h As Control In c.Controls
                pendientes.Push(h)
            Next
        Loop
        Return String.Join(" / ", rejillas.Select(Function(r) String.Join(";", CType(r.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(fila) String.Join(",", fila.ItemArray)))))
    End Function

    ' El menú "Nuevo" de los botones de diagnóstico, episodio y medicamento abre su diálogo y crea el registro.
    <Fact>
    Public Sub NuevoDiagnosticoEpisodioYMedicamentoDesdeLosMenus()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        ' Any earlier AMOXICILINA 500 MG row is deleted so the final Rows(0) reads the medicine
        ' this test creates.
        Datos.EjecutarSQL("DELETE FROM Medicamento WHERE Nombre = 'AMOXICILINA 500 MG'")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1484)
            PacienteTests.Pestaña(f, "histratamientofarmacologico")
            ' Each dialog handler is registered before its menu item is chosen. Dim d As Object
            ' gives late-bound access to the dialog's controls by field name. The handler fills
            ' the fields and presses btnAceptar, and the assertion then reads the new row.
            Entorno.Cuando(Function(x) x.GetType.FullName = "PreGestionHistoriaClinica.DiagnosticoMedico",
                           Sub(x)
                               Dim d As Object = x
                               ' CIE-10 value 3 and diagnosis type 1 must come back as idDiagCIE10
                               ' 3 and idTipDiagnostico 1, with code M54.5 stored next to them.
                               d.cmbDiagCIE10.SelectedValue = 3
                               d.cmbTipDiagnostico.SelectedValue = 1
                               d.txtObservaciones.Text = "Dolor lumbar"
                               Pulsar(d, "btnAceptar")
                           End Sub)
            ElegirMenu(f, "CMTratDiagnosticoMed", "TSMNuevo")
            Assert.Equal("3|M54.5|1|Dolor lumbar", String.Join("|", Leer("SELECT idDiagCIE10, CodigoCIE10, idTipDiagnostico, Observaciones FROM HisDiagnosticoMedico WHERE idHistoriaClinica = 1484").Rows(0).ItemArray))
            Entorno.Cuando(Function(x) x.GetType.FullName = "PreGestionHistoriaClinica.EpisodioClinico",
                           Sub(x)
                               Dim d As Object = x
                               d.chkCronico.Checked = True
                               d.txtObservaciones.Text = "Lumbalgia"
                               Pulsar(d, "btnAceptar")
                           End Sub)
            ElegirMenu(f, "CMTratEpisodioClin", "TSMNuevoEP")
            ' Cronico is joined as "True" because the bit column is read as Boolean.
            Assert.Equal("True|Lumbalgia", String.Join("|", Leer("SELECT Cronico, Observaciones FROM HisEpisodioClinico WHERE idHistoriaClinica = 1484").Rows(0).ItemArray))
            Entorno.Cuando(Function(x) x.GetType.FullName = "PreGestionHistoriaClinica.Medicamento",
                           Sub(x)
                               Dim d As Object = x
                               d.txtNombre.Text = "AMOXICILINA 500 MG"
                               d.txtUnidades.Text = "12"
                               Pulsar(d, "btnAceptar")
                           End Sub)
            ElegirMenu(f, "CMMedicamento", "TSMMedicamento")
            Assert.Equal("12", Leer("SELECT Unidades FROM Medicamento WHERE Nombre = 'AMOXICILINA 500 MG'").Rows(0)(0).ToString)
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' "Configurar Lista" del menú de un combo abre su lista de valores; al cerrarla el combo se recarga sin avisos.
    <Fact>
    Public Sub ConfigurarListaDeUnComboSeCierraSinAvisos()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = Ficha(mdi, 1487)
            PacienteTests.Pestaña(f, "hisdiagnosticomedico")
            ConfigurarListaYCerrar(f, "cmbhisdiagnosticomedico_3")
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' Como el clic derecho en el combo (Mono da el control de origen con SetSourceControl), "Configurar Lista" y un
    ' Cerrar en la lista, que queda cerrada.
    Friend Shared Sub ConfigurarListaYCerrar(ByVal f As Form, ByVal nombreCombo As String)
        ' The FormTablaTipo handler presses Cerrar as soon as the list opens. The final check is
        ' that no FormTablaTipo is left among Application.OpenForms.
        Dim combo = Campo(f, nombreCombo)
        GetType(ContextMenuStrip).GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo.ContextMenuStrip, {combo})
        Entorno.Cuando(Function(x) TypeOf x Is PREFormTablaTipo.FormTablaTipo, Sub(x) Pulsar(x, "TBtnCerrar"))
        ElegirMenu(f, "CMCombo", "NuevoMenuItem")
        Assert.False(Application.OpenForms.OfType(Of PREFormTablaTipo.FormTablaTipo).Any)
    End Sub

    ' El paciente y su historia con un episodio se dan de alta en "Nuevo tratamiento" (038), como los da el
    ' programa; la historia se imprime en Word (la plantilla de CfgDoc con los marcadores rellenos, guardada en su
    ' Ruta) y el informe de consulta externa de la pestaña de episodios se muestra en el visor.
    <Fact>
    Public Sub HistoriaEnWordEInformeDeConsultaExterna()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        Entorno.Preparar()
        ' Ruta for the HC document row points to a temp folder that ends in '/', because the
        ' document path is built as carpeta & "HC_" & id & "_Pac.doc".
        Dim carpeta = Path.Combine(Path.GetTempPath, "hc_doc") & "/"
        Directory.CreateDirectory(carpeta)
        Datos.EjecutarSQL("UPDATE CfgDoc SET Ruta = '" & carpeta & "' WHERE Tipo = 'HC'")
        ' Patient and episode are created through the PRECrearTratamiento form. Afterwards
        ' txtNumHC holds the new history number, which serves as id for the rest of the test. The
        ' episode start 2 March 2026 is the date expected later in the Word text.
        Dim alta = CType(Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", "PRECrearTratamiento.dll")).GetType("PRECrearTratamiento.frmCrearTratamientoNuevo")), Form)
        alta.Show()
        Pulsar(alta, "btnNuevoPaciente")
        Campo(alta, "txtNomPaciente").Text = "JUAN" : Campo(alta, "txtApe1Paciente").Text = "PRUEBA" : Campo(alta, "txtApe2Paciente").Text = "HISTORIA"
        Pulsar(alta, "btnAceptar")
        Pulsar(alta, "btnNuevoEpisodio")
        Campo(alta, "txtDesEpisodio").Text = "Control"
        CType(Campo(alta, "dtFecIniEpisodio"), DateTimePicker).Value = New Date(2026, 3, 2)
        CType(Campo(alta, "chkCronico"), CheckBox).Checked = True
        Pulsar(alta, "btnAceptar")
        Dim id = CInt(Campo(alta, "txtNumHC").Text)
        alta.Close()
        ' Any document left by an earlier run with this id is deleted, so ReadAllText reads the
        ' one this test writes; File.Delete does nothing if the file is absent.
        File.Delete(carpeta & "HC_" & id & "_Pac.doc")
        ' The antecedent row gets its id from Datos.CalcularIdMaximo. Its Medicos and Quirurjicos
        ' texts must appear in the printed history.
        Datos.EjecutarSQL("INSERT INTO HisAntecedentesPersonal (idHisAntecedentesPersonal, idHistoriaClinica, Medicos, Quirurjicos) VALUES (" & Datos.CalcularIdMaximo("HisAntecedentesPersonal") & ", " & id & ", 'Asma infantil', 'Apendicectomía')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirHistorias(mdi), id)
            ' GeneralTStripMItem writes HC_<id>_Pac.doc in the folder; for example, id 1490 gives
            ' HC_1490_Pac.doc. The file is read as plain text, so the name, antecedents and
            ' episode markers must appear as readable text in it.
            ElegirMenu(f, "CmTBtnImprimirHistoria", "GeneralTStripMItem")
            Dim documento = File.ReadAllText(carpeta & "HC_" & id & "_Pac.doc")
            Assert.Contains("JUAN PRUEBA HISTORIA", documento)
            Assert.Contains("Asma infantil", documento)
            Assert.Contains("Apendicectomía", documento)
            ' La tabla de episodios: el episodio marcado crónico (Cronico es bit, se lee True) muestra "Cronico desde" su inicio.
            Assert.Matches("\[e1\]\s*Cronico desde 02/3/2026 ", documento)
            Assert.Contains("[e2] Control ", documento)
            ' ToList copies the matching forms first, because closing a form changes
            ' Application.OpenForms while it is being iterated.
            For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Text.EndsWith(" - Word")).ToList
                w.Close()
            Next

            PacienteTests.Pestaña(f, "hisepisodioclinico")
            ' CmTBtnImprimir is read with NonPublic flags only. Its item ConsultaExternaMedico.rpt
            ' is clicked through OnItemClicked, like the other menus here.
            Dim menu = CType(f.GetType.GetProperty("CmTBtnImprimir", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), ContextMenuStrip)
            GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items("ConsultaExternaMedico.rpt"))})
            Esperar()
            ' Single requires exactly one frmReport among the MDI children, so a second report or
            ' none fails here.
            Dim informe = mdi.MdiChildren.Single(Function(m) m.GetType.Name = "frmReport")
            Assert.Contains("JUAN,PRUEBA,HISTORIA", TextoInforme(informe))
            Assert.Contains("Control", TextoInforme(informe))
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' La tabla de historias imprime sus informes: las etiquetas de cubeta de la historia elegida o de todas y el
    ' informe de episodios entre las fechas del panel.
    <Fact>
    Public Sub InformesDeLaTablaYEtiquetasDeCubeta()
        Entorno.Responder(DialogResult.OK)
        Entorno.Mensajes.Clear()
        NuevaHistoria(1486)
        Datos.EjecutarSQL("DELETE FROM HisEpisodioClinico WHERE idHistoriaClinica = 1486")
        Datos.EjecutarSQL("INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, FecInicio, Cronico, Observaciones) VALUES (1486, 1486, '" & Date.Today.ToShortDateString & "', 0, 'Urgencia')")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim tabla = AbrirHistorias(mdi)
            ' FocusedRowHandle gets the position of 1486 in Filas(tabla), so the row handle is
            ' that list index.
            tabla.GV.FocusedRowHandle = Filas(tabla).IndexOf(1486)
            ElegirMenu(tabla, "CmBtnImprimir", "EtiquetaCubeta.rpt")
            Assert.True(Campo(tabla, "GBCubeta").Visible)
            ' Campo returns a plain Control, so PerformClick is found and called through
            ' reflection.
            Campo(tabla, "RBResidente_Uno").GetType.GetMethod("PerformClick").Invoke(Campo(tabla, "RBResidente_Uno"), Nothing)
            Pulsar(tabla, "BtnAceptarEtiCub")
            ' Last takes the newest report. With one history chosen, the text has a single row and
            ' so no ';'. With all histories, several rows are joined by ';'.
            Dim uno = mdi.MdiChildren.Last(Function(m) m.GetType.Name = "frmReport")
            Assert.StartsWith("1486,1486,JUAN", TextoInforme(uno))
            Assert.DoesNotContain(";", TextoInforme(uno))
            Campo(tabla, "RBResidente_Todos").GetType.GetMethod("PerformClick").Invoke(Campo(tabla, "RBResidente_Todos"), Nothing)
            Pulsar(tabla, "BtnAceptarEtiCub")
            Dim todas = mdi.MdiChildren.Last(Function(m) m.GetType.Name = "frmReport")
            Assert.Contains("1486,1486,JUAN", TextoInforme(todas))
            Assert.Contains(";", TextoInforme(todas))

            ' The episodes report uses the dates in the GBGeneral panel. The episode inserted with
            ' today's date must appear in it.
            ElegirMenu(tabla, "CmBtnImprimir", "EpisodiosEntreFechas.rpt")
            Assert.True(Campo(tabla, "GBGeneral").Visible)
            Pulsar(tabla, "BtnAceptar")
            Dim episodios = mdi.MdiChildren.Last(Function(m) m.GetType.Name = "frmReport")
            Assert.Contains("Urgencia", TextoInforme(episodios))
        End Using
        Assert.Empty(Entorno.Mensajes)
    End Sub

    ' La historia de ANA (1500), con su episodio sin fecha de fin en la pestaña de solo lectura, se cierra con Cerrar y
    ' con Aceptar.
    <Fact>
    Public Sub FichaConEpisodioSinFechaDeFinSeCierra()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1200, .Height = 900}
            mdi.Show()
            Dim tabla = AbrirHistorias(mdi)
            ' Each button gets a new record form of history 1500 from the same table. IsDisposed
            ' shows the form closed, and the button name is the message if it did not.
            For Each boton In {"TBtnCerrar", "TBtnAceptar"}
                Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, 1500)
                PacienteTests.Pestaña(f, "hisepisodioclinico")
                Pulsar(f, boton)
                Assert.True(f.IsDisposed, boton)
            Next
        End Using
    End Sub

End Class
