Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' Estilos de fila por columna de la consulta (048 frmEstilosGrid, que frmTabla abre con su GV).
''' </summary>
Public Class EstilosGridTests

    ''' <summary>
    ''' Defines one style on the Nombre column through the window. Accepting the window must leave
    ''' exactly that one condition on the GridView passed in, with its two values, colour, font size
    ''' and whole-row flag.
    ''' </summary>
    <Fact>
    Public Sub DefinirUnEstiloYVerloEnLaRejilla()
        Entorno.Preparar()
        ' Each test inserts its own Consulta id, from 9301 to 9306, so the styles it saves in
        ' ConEstilo stay apart from those of the other tests.
        Call New NEGFichas.General().EjecutarSQL("INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta) VALUES (9301, 1, 'frmPruebaEstilos', 'Todos')", 0)
        Dim GC = HerramientaDiseñosTests.Rejilla(3)
        Dim GV = CType(GC.MainView, GridView)
        ' The caption differs from the field name, yet the assertion below still expects the
        ' condition to be bound to the column named Nombre.
        GV.Columns("Nombre").Caption = "Nombre del paciente"
        Using f As New PREHerramientaEstilosGrid.frmEstilosGrid(9301, GV, "frmPruebaEstilos", 1)
            f.Show()
            Entorno.Esperar()
            HerramientaDiseñosTests.Pulsar(f, "TBtnNuevo")
            ' Index 1 of the column list is the column the assertion below expects, Nombre. The
            ' other tests use index 2 for the column they then check as Telefono.
            CType(f.Controls.Find("cmbColumnas", True)(0), ComboBox).SelectedIndex = 1
            ' The condition with value 3 is the one the assertion below expects to be stored as
            ' Between, which is why both txtVal1 and txtVal2 are filled.
            CType(f.Controls.Find("cmbCondiciones", True)(0), ComboBox).SelectedValue = 3
            HerramientaDiseñosTests.Teclear(f, "txtVal1", "Paciente 1")
            HerramientaDiseñosTests.Teclear(f, "txtVal2", "Paciente 2")
            HerramientaDiseñosTests.Teclear(f, "txtTamañoFuente", "9")
            f.Controls.Find("txtColorFondo1", True)(0).BackColor = Color.Orange
            ' btnAceptar saves the edited style. TBtnAceptar then applies the styles to GV and
            ' closes the window, so the checks after End Using read GV alone.
            HerramientaDiseñosTests.Pulsar(f, "btnAceptar")
            HerramientaDiseñosTests.Pulsar(f, "TBtnAceptar")
        End Using
        Dim condicion = GV.FormatConditions.Single
        Assert.Same(GV.Columns("Nombre"), condicion.Column)
        Assert.Equal(FormatConditionEnum.Between, condicion.Condition)
        Assert.Equal({"Paciente 1", "Paciente 2"}, {condicion.Value1, condicion.Value2})
        Assert.Equal(Color.Orange.ToArgb, condicion.Appearance.BackColor.ToArgb)
        Assert.Equal(9.0F, condicion.Appearance.Font.Size)
        Assert.True(condicion.ApplyToRow)
    End Sub

    ''' <summary>
    ''' Values and size are typed as a user would: a date with slashes, a negative amount with a
    ''' decimal comma, and a size of "10,5". Both values must be kept as the same text, and the size
    ''' must become 10.5.
    ''' </summary>
    <Fact>
    Public Sub ElValorYElTamañoTomanComasBarrasYSignos()
        Entorno.Preparar()
        Call New NEGFichas.General().EjecutarSQL("INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta) VALUES (9302, 1, 'frmPruebaEstilos', 'Todos')", 0)
        Dim GV = CType(HerramientaDiseñosTests.Rejilla(3).MainView, GridView)
        Using f As New PREHerramientaEstilosGrid.frmEstilosGrid(9302, GV, "frmPruebaEstilos", 1)
            f.Show()
            Entorno.Esperar()
            HerramientaDiseñosTests.Pulsar(f, "TBtnNuevo")
            CType(f.Controls.Find("cmbColumnas", True)(0), ComboBox).SelectedIndex = 2
            CType(f.Controls.Find("cmbCondiciones", True)(0), ComboBox).SelectedValue = 3
            HerramientaDiseñosTests.Teclear(f, "txtVal1", "12/03/1980")
            HerramientaDiseñosTests.Teclear(f, "txtVal2", "-45,50")
            HerramientaDiseñosTests.Teclear(f, "txtTamañoFuente", "10,5")
            HerramientaDiseñosTests.Pulsar(f, "btnAceptar")
            HerramientaDiseñosTests.Pulsar(f, "TBtnAceptar")
        End Using
        Dim condicion = GV.FormatConditions.Single
        Assert.Equal({"12/03/1980", "-45,50"}, {condicion.Value1, condicion.Value2})
        Assert.Equal(10.5F, condicion.Appearance.Font.Size)
    End Sub

    ''' <summary>
    ''' Inserts the Consulta row for the id, then shows the window over GV and waits so its load has
    ''' run. The caller owns the returned form and disposes it with Using.
    ''' </summary>
    Private Shared Function Abrir(ByVal idConsulta As Integer, ByVal GV As GridView) As PREHerramientaEstilosGrid.frmEstilosGrid
        Call New NEGFichas.General().EjecutarSQL("INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta) VALUES (" & idConsulta & ", 1, 'frmPruebaEstilos', 'Todos')", 0)
        Dim f As New PREHerramientaEstilosGrid.frmEstilosGrid(idConsulta, GV, "frmPruebaEstilos", 1)
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    ' Un estilo nuevo en la ventana: columna de la lista, valor y tamaño de letra tecleados (sin tamaño si es "").
    Private Shared Sub NuevoEstilo(ByVal f As Form, ByVal columna As Integer, ByVal valor As String, ByVal tamaño As String)
        HerramientaDiseñosTests.Pulsar(f, "TBtnNuevo")
        CType(f.Controls.Find("cmbColumnas", True)(0), ComboBox).SelectedIndex = columna
        HerramientaDiseñosTests.Teclear(f, "txtVal1", valor)
        ' An empty size skips typing, so the size box keeps whatever the new style leaves in it.
        If tamaño <> "" Then HerramientaDiseñosTests.Teclear(f, "txtTamañoFuente", tamaño)
        HerramientaDiseñosTests.Pulsar(f, "btnAceptar")
    End Sub

    ''' <summary>
    ''' Style 9311 has orange colours and size 9, and 9312 has none. Moving the focus from 9312 to
    ''' 9311 and back puts 9311's values in the editor first. Editing and accepting 9312 must then
    ''' save Telefono with its own value and not the orange colour, with no message box.
    ''' </summary>
    <Fact>
    Public Sub UnEstiloSinColorMuestraYGuardaSusDatosYNoLosDelAnterior()
        Entorno.Preparar()
        Dim GV = CType(HerramientaDiseñosTests.Rejilla(3).MainView, GridView)
        Dim naranja As String = Color.Orange.ToArgb.ToString
        ' Responder answers any box with OK. Mensajes is cleared so that Assert.Empty only sees
        ' boxes raised by this test.
        Entorno.Responder()
        Entorno.Mensajes.Clear()
        Call New NEGFichas.General().EjecutarSQL("INSERT INTO ConEstilo (IdConEstilo, IdConsulta, NombreColumna, idCfgTipCondicionEstilo, Valor1, Valor2, ColorFondo, ColorFondo2, TamañoFuente) VALUES " _
            & "(9311, 9303, 'Nombre', 1, 'Paciente 1', '', '" & naranja & "', '" & naranja & "', '9'), " _
            & "(9312, 9303, 'Telefono', 1, '600000002', NULL, NULL, NULL, NULL)", 0)
        Using f = Abrir(9303, GV)
            Dim estilos = CType(CType(f.Controls.Find("GridControl1", True)(0), GridControl).MainView, GridView)
            ' Finds a row handle by IdConEstilo instead of relying on row order. First throws if
            ' the id is not listed.
            Dim fila = Function(id As Integer) Enumerable.Range(0, estilos.RowCount).First(Function(i) CInt(estilos.GetRowCellValue(i, "IdConEstilo")) = id)
            estilos.FocusedRowHandle = fila(9312)
            estilos.FocusedRowHandle = fila(9311)
            estilos.FocusedRowHandle = fila(9312)
            Entorno.Esperar(100)
            Assert.Equal("Telefono", f.Controls.Find("cmbColumnas", True)(0).Text)
            HerramientaDiseñosTests.Pulsar(f, "TBtnEditar")
            HerramientaDiseñosTests.Pulsar(f, "btnAceptar")
        End Using
        Assert.Empty(Entorno.Mensajes)
        Dim guardado = Entorno.Leer("SELECT NombreColumna, Valor1, ColorFondo FROM ConEstilo WHERE IdConEstilo = 9312").Rows(0)
        Assert.Equal({"Telefono", "600000002"}, {guardado(0).ToString, guardado(1).ToString})
        Assert.NotEqual(naranja, guardado(2).ToString)
    End Sub

    ''' <summary>
    ''' One style without a size and one with size 9 are saved. Loading the design must apply both,
    ''' and the second must keep its size 9.
    ''' </summary>
    <Fact>
    Public Sub CargarDiseñoConUnEstiloSinTamañoDeLetraAplicaTodos()
        Entorno.Preparar()
        Dim GV = CType(HerramientaDiseñosTests.Rejilla(3).MainView, GridView)
        Using f = Abrir(9304, GV)
            NuevoEstilo(f, 1, "Paciente 1", "")
            NuevoEstilo(f, 2, "600000002", "9")
            HerramientaDiseñosTests.Pulsar(f, "TBtnCargarDiseño")
            f.Close()
        End Using
        Assert.Equal(2, GV.FormatConditions.Count)
        Assert.Equal(9.0F, GV.FormatConditions.Cast(Of StyleFormatCondition).Single(Function(c) c.Column Is GV.Columns("Telefono")).Appearance.Font.Size)
    End Sub

    ''' <summary>
    ''' A size of "normal" is not a number. Aceptar must still apply both styles and hide the
    ''' window.
    ''' </summary>
    <Fact>
    Public Sub AceptarConUnEstiloDeTamañoNoNumericoAplicaTodosYCierra()
        Entorno.Preparar()
        Dim GV = CType(HerramientaDiseñosTests.Rejilla(3).MainView, GridView)
        Using f = Abrir(9305, GV)
            NuevoEstilo(f, 1, "Paciente 1", "normal")
            NuevoEstilo(f, 2, "600000002", "9")
            HerramientaDiseñosTests.Pulsar(f, "TBtnAceptar")
            Assert.False(f.Visible)
        End Using
        Assert.Equal(2, GV.FormatConditions.Count)
        Assert.Equal(9.0F, GV.FormatConditions.Cast(Of StyleFormatCondition).Single(Function(c) c.Column Is GV.Columns("Telefono")).Appearance.Font.Size)
    End Sub

    ''' <summary>
    ''' No column is picked in the list, yet the typed value must be saved under this Consulta.
    ''' </summary>
    <Fact>
    Public Sub AceptarUnEstiloNuevoSinElegirColumnaLoGuarda()
        Entorno.Preparar()
        Dim GV = CType(HerramientaDiseñosTests.Rejilla(3).MainView, GridView)
        Using f = Abrir(9306, GV)
            HerramientaDiseñosTests.Pulsar(f, "TBtnNuevo")
            HerramientaDiseñosTests.Teclear(f, "txtVal1", "Paciente 1")
            HerramientaDiseñosTests.Pulsar(f, "btnAceptar")
        End Using
        Assert.Equal("Paciente 1", Entorno.Leer("SELECT Valor1 FROM ConEstilo WHERE IdConsulta = 9306").Rows(0)(0).ToString)
    End Sub
End Class
