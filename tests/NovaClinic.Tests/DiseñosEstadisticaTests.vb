Imports System.Windows.Forms
Imports DevExpress.XtraPivotGrid
Imports Xunit

''' <summary>
''' Los diseños de la estadística (016 frmDiseñosEstadistica, que frmEstadistica abre con su PV).
''' </summary>
Public Class DiseñosEstadisticaTests

    ''' <summary>
    ''' Opens the designs dialog for consultation 9202 on the given pivot grid. The row saved from
    ''' it later carries 9202 as idConsulta, 34 as idCfgEstTipoDiagrama and True in VerEtiquetas.
    ''' </summary>
    Private Shared Function Abrir(ByVal PV As PivotGridControl) As Form
        Dim f As New PREHerramientaDiseñoEstadistica.frmDiseñosEstadistica(9202, PV, "frmPrueba", 1, 34, True)
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    ''' <summary>
    ''' Fills in the name, ticks the predefined box and accepts. Callers press TBtnNuevo or
    ''' TBtnEditar first, so the dialog is in an editing mode.
    ''' </summary>
    Private Shared Sub Guardar(ByVal f As Form, ByVal nombre As String)
        f.Controls.Find("txtNombreDiseño", True)(0).Text = nombre
        CType(f.Controls.Find("chkPredefinida", True)(0), CLPCheckBox.CheckBoxEx).Checked = True
        EstadisticaTests.Pulsar(f, "btnAceptar")
    End Sub

    <Fact>
    Public Sub GuardarRenombrarCargarYBorrarUnDiseño()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        ' Directory.CreateDirectory does nothing when the folder already exists, so repeating it
        ' in each test is harmless.
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        Dim PV As New PivotGridControl
        PV.DataSource = EstadisticaTests.Vista().DataSource
        PV.Fields.Add("Paciente", PivotArea.RowArea)
        PV.Fields.Add("Importe", PivotArea.DataArea)
        Using f = Abrir(PV)
            EstadisticaTests.Pulsar(f, "TBtnNuevo")
            Guardar(f, "Por paciente")
            ' Editing and then saving under another name renames the same design instead of adding
            ' a second one, so Rows(0) below holds the new name.
            EstadisticaTests.Pulsar(f, "TBtnEditar")
            Guardar(f, "Importe por paciente")
        End Using
        Dim fila = Leer("SELECT NombreDiseño, Predefinida, idCfgEstTipoDiagrama, VerEtiquetas, DiseñoPV FROM CfgEstDiseño WHERE idConsulta = 9202").Rows(0)
        Assert.Equal({"Importe por paciente", "True", "34", "True"}, {fila(0).ToString, fila(1).ToString, fila(2).ToString, fila(3).ToString})
        ' The stored layout is read back as UTF-8 text and must mention the Importe field.
        Assert.Contains("Importe", Text.Encoding.UTF8.GetString(CType(fila("DiseñoPV"), Byte())))

        ' Moving Importe out of the data area means that only loading the saved design can put it
        ' back there.
        PV.Fields("Importe").Area = PivotArea.FilterArea
        Using f = Abrir(PV)
            EstadisticaTests.Pulsar(f, "TBtnCargarDiseño")
            Assert.Equal(PivotArea.DataArea, PV.Fields("Importe").Area)
            ' Row 2 of the grid is the grand total, which shows that Importe is summed again.
            Assert.Equal({"Total general", "42"}, EstadisticaTests.Fila(PV, 2))
            EstadisticaTests.Pulsar(f, "TBtnEliminar")
            ' Eliminar removes the loaded design for this consultation and user 1.
            Assert.Equal(0, Leer("SELECT * FROM CfgEstDiseño WHERE idConsulta = 9202 AND idCfgUsuario = 1").Rows.Count)
        End Using
    End Sub

    ' Nuevo y Cancelar no dejan fila vacía, y Eliminar borra después el diseño de la lista.
    <Fact>
    Public Sub CancelarUnNuevoNoDejaFilaYEliminarBorraElDiseñoListado()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        ' Clears earlier designs of 9202 and any unnamed rows, so the counts checked further down
        ' see only what this test leaves.
        Call New NEGGeneralAdvGrid.SQL().EjecutarSQL("DELETE FROM CfgEstDiseño WHERE idConsulta = 9202 OR NombreDiseño IS NULL", 0)
        Dim PV As New PivotGridControl
        PV.DataSource = EstadisticaTests.Vista().DataSource
        PV.Fields.Add("Paciente", PivotArea.RowArea)
        Using f = Abrir(PV)
            EstadisticaTests.Pulsar(f, "TBtnNuevo")
            Guardar(f, "Por paciente")
        End Using
        Using f = Abrir(PV)
            EstadisticaTests.Pulsar(f, "TBtnNuevo")
            ' Cancelling a Nuevo must not leave behind a row with a null NombreDiseño.
            EstadisticaTests.Pulsar(f, "btnCancelar")
            Assert.Equal(0, Leer("SELECT * FROM CfgEstDiseño WHERE NombreDiseño IS NULL").Rows.Count)
            EstadisticaTests.Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM CfgEstDiseño WHERE idConsulta = 9202").Rows.Count)
        End Using
    End Sub

    ' Un diseño guardado contando se carga contando, y el combo del resumen dice Cuenta.
    <Fact>
    Public Sub UnDiseñoGuardadoConCuentaSeCargaContando()
        Entorno.Preparar()
        IO.Directory.CreateDirectory(IO.Path.Combine(Entorno.Carpeta, "RECURSOS", "TMP"))
        ' Starts with no designs for consultation 9203, so the first item of the load menu is the
        ' one saved here.
        Call New NEGGeneralAdvGrid.SQL().EjecutarSQL("DELETE FROM CfgEstDiseño WHERE idConsulta = 9203", 0)
        Using f As New PREEstadistica.frmEstadistica(9203, 1, "frmPrueba", EstadisticaTests.Vista())
            f.Show()
            Entorno.Esperar()
            Dim PV = CType(f.Controls.Find("PV", True)(0), PivotGridControl)
            Dim resumen = CType(f.Controls.Find("cmbTipoSumatorio", True)(0), ComboBox)
            PV.Fields("Paciente").Area = PivotArea.RowArea
            PV.Fields("Importe").Area = PivotArea.DataArea
            ' Count is chosen in the summary combo before saving, so the design is stored while
            ' counting.
            resumen.SelectedValue = CInt(PivotSummaryType.Count)
            ' TBtnGuardarDiseño opens the designs dialog. This action, registered beforehand,
            ' saves a new design in that dialog and accepts it.
            Entorno.Cuando(Function(d) TypeOf d Is PREHerramientaDiseñoEstadistica.frmDiseñosEstadistica,
                Sub(d)
                    EstadisticaTests.Pulsar(d, "TBtnNuevo")
                    Guardar(d, "Citas por paciente")
                    EstadisticaTests.Pulsar(d, "TBtnAceptar")
                End Sub)
            EstadisticaTests.Pulsar(f, "TBtnGuardarDiseño")
            ' Picks the first entry of the load menu, which is the design just saved.
            EstadisticaTests.Elegir(f.CMTBtnCargarDiseño, f.CMTBtnCargarDiseño.Items(0).Name)
            Entorno.Esperar()
            ' The grand total is a count shown with two decimals, not a sum of Importe.
            Assert.Equal({"Total general", "4,00"}, EstadisticaTests.Fila(PV, 2))
            Assert.Equal(CInt(PivotSummaryType.Count), resumen.SelectedValue)
        End Using
    End Sub

End Class
