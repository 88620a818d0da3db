Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' T11, H8, P5: las fichas simples (023 Prot10, 027 DiagCIE10, 032 DiasInhabil) abiertas como las abre
''' frmTabla.CrearEnsambladoFicha con tipoFormulario SIMPLE: tipo de DLLEXTERNAS, eventos, estado, id, carga y
''' ventana hija del MDI.
''' </summary>
Public Class FormFichaSimpleTests

    Private Shared ReadOnly Datos As New NEGFichas.General

    Private Shared Function Leer(ByVal sql As String) As DataTable
        Return Datos.EjecutarSelect(sql)
    End Function

    Private Shared Function Campo(ByVal f As Form, ByVal nombre As String) As Control
        Return f.Controls.Find(nombre, True)(0)
    End Function

    Private Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        CType(Campo(f, boton), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    Private Shared Function Abrir(ByVal mdi As Form, ByVal ensamblado As String, ByVal idTabla As Integer, Optional ByVal eventos As List(Of String) = Nothing) As Object
        Dim dll = Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "DLLEXTERNAS", ensamblado & ".dll"))
        Dim f As Object = Activator.CreateInstance(dll.GetType(ensamblado & "." & ensamblado.Substring(3) & "_F_General"))
        AddHandler CType(f, PREFormFichaSimple.FormFichaSimple).Event_TBtnAceptar_Click, Sub() eventos?.Add("Aceptar")
        AddHandler CType(f, PREFormFichaSimple.FormFichaSimple).Event_TBtnCerrar_Click, Sub() eventos?.Add("Cerrar")
        If idTabla > 0 Then
            f.estadoPrincipal = PREFormFicha.FormFicha.tipestadoPrincipal.pmodificar
            f.idTabla = idTabla
        Else
            f.estadoPrincipal = PREFormFicha.FormFicha.tipestadoPrincipal.paniadir
        End If
        f.Dock = DockStyle.Fill
        f.CargaFormulario(New DataTable, 1)
        f.MdiParent = mdi
        f.Show()
        Entorno.Esperar()
        Return f
    End Function

    ' T11/H8: un procedimiento Prot10 nuevo se graba, sale en la consulta predefinida de su tabla y se modifica.
    <Fact>
    Public Sub Prot10NuevoListadoYModificado()
        Entorno.Preparar()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim eventos As New List(Of String)
            Dim f = Abrir(mdi, "PREProt10", 0, eventos)
            Dim id As Integer = f.idTabla
            Assert.Equal(id.ToString, Campo(f, "text_0").Text)
            Assert.Equal("Ambos", Campo(f, "text_3").Text)
            Campo(f, "text_1").Text = "93.22"
            Campo(f, "text_2").Text = "Entrenamiento de la marcha"
            CType(Campo(f, "text_3"), ComboBox).SelectedValue = 1
            Campo(f, "text_4").Text = "18"
            Pulsar(f, "TBtnAceptar")
            Assert.True(f.IsDisposed)
            Assert.Equal({"Aceptar"}, eventos)
            Dim fila = Leer("SELECT CodProt10, DesProt10, idTipSexo, EdadMinima, EdadMaxima FROM Prot10 WHERE idProt10 = " & id).Rows(0)
            Assert.Equal({"93.22", "Entrenamiento de la marcha", "1", "18", "0"}, fila.ItemArray.Select(Function(v) v.ToString))

            ' La tabla del menú (frmTabla.RefrescarGrid) lista la consulta predefinida con el id que lee DevolveridTablaSeleccionada.
            Dim gc As New DevExpress.XtraGrid.GridControl
            Dim gv As New DevExpress.XtraGrid.Views.Grid.GridView
            gc.MainView = gv
            Dim lista = New NEGGeneralAdvGrid.Grid().CargarAdvGrid(gc, gv, "Prot10_T_General", NEGGeneralAdvGrid.Grid.tipoConsulta.cdisenocpro, NEGGeneralAdvGrid.Grid.tipoAcceso.datos, 1, -1)
            Assert.Contains(id, lista.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idProt10"))))

            f = Abrir(mdi, "PREProt10", id)
            Assert.Equal("Entrenamiento de la marcha", Campo(f, "text_2").Text)
            Assert.Equal("Hombre", Campo(f, "text_3").Text)
            Campo(f, "text_2").Text = "Reeducación de la marcha"
            Pulsar(f, "TBtnAceptar")
            Assert.Equal("Reeducación de la marcha", Leer("SELECT DesProt10 FROM Prot10 WHERE idProt10 = " & id).Rows(0)(0))
        End Using
    End Sub

    ' T11/H8: Aceptar con un campo obligatorio vacío se rehúsa con el aviso y la ficha sigue abierta;
    ' Cerrar el diagnóstico nuevo sin aceptarlo lo borra.
    <Fact>
    Public Sub DiagCIE10ObligatorioVacioYNuevoCerradoSeBorra()
        Entorno.Preparar()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim eventos As New List(Of String)
            Dim f = Abrir(mdi, "PREDiagCIE10", 0, eventos)
            Dim id As Integer = f.idTabla
            CType(Campo(f, "text_1"), CLPTextBox.TextBoxEx).CbEsRequerido = True
            Campo(f, "text_2").Text = "Cefalea"
            Entorno.Mensajes.Clear()
            Pulsar(f, "TBtnAceptar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.Contains("obligatorio"))
            Assert.False(f.IsDisposed)
            Assert.Empty(eventos)
            Assert.True(IsDBNull(Leer("SELECT DesDiagCIE10 FROM DiagCIE10 WHERE idDiagCIE10 = " & id).Rows(0)(0)))

            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
            Assert.Equal({"Cerrar"}, eventos)
            Assert.Equal(0, Leer("SELECT * FROM DiagCIE10 WHERE idDiagCIE10 = " & id).Rows.Count)
        End Using
    End Sub

    ' P5: un día inhábil nuevo toma el año de su fecha, se graba y se vuelve a cargar.
    <Fact>
    Public Sub DiaInhabilNuevoConSuAño()
        Entorno.Preparar()
        Entorno.Responder()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = Abrir(mdi, "PREDiasInhabil", 0)
            Dim id As Integer = f.idTabla
            CType(Campo(f, "text_1"), DateTimePicker).Value = New Date(2027, 3, 19)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Campo(f, "text_3").Text = "San José"
            Pulsar(f, "TBtnAceptar")
            Dim fila = Leer("SELECT FechaInhabil, Año, Descripcion FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows(0)
            Assert.Equal(New Date(2027, 3, 19), CDate(fila(0)).Date)
            Assert.Equal(2027, CInt(fila(1)))
            Assert.Equal("San José", fila(2))

            f = Abrir(mdi, "PREDiasInhabil", id)
            Assert.Equal(New Date(2027, 3, 19), CType(Campo(f, "text_1"), DateTimePicker).Value.Date)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Pulsar(f, "TBtnCerrar")
            Assert.Equal(1, Leer("SELECT * FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows.Count)
        End Using
    End Sub
End Class
