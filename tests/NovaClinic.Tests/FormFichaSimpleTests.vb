Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' T11, H8, P5: las fichas simples (023 Prot10, 027 DiagCIE10, 032 DiasInhabil) desde su tabla del menú: el
''' frmTabla genérico que crea MenuMDI (tipo de ficha 0, SIMPLE), su Nuevo (MDI) y su doble clic.
''' </summary>
Public Class FormFichaSimpleTests

    Private Shared Function Campo(ByVal f As Form, ByVal nombre As String) As Control
        Return f.Controls.Find(nombre, True)(0)
    End Function

    Private Shared Sub Pulsar(ByVal f As Form, ByVal boton As String)
        CType(Campo(f, boton), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    ' Como MenuMDI.CrearEnsambladoTabla para una entrada sin CargaTabla: frmTabla con la consulta predefinida del usuario.
    Private Shared Function AbrirTabla(ByVal mdi As Form, ByVal nombre As String, ByVal idCfgCampo As Integer) As Object
        Entorno.Preparar()
        Entorno.Responder()
        Dim seguridad = New NEGMenuMDI.General().CargarSeguridad(New ComponentFactory.Krypton.Navigator.KryptonNavigator, "TMPFICHASIMPLE", New DevExpress.XtraNavBar.NavBarControl, 1)
        seguridad.TableName = "TMPFICHASIMPLE"
        Dim tabla As Object = Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Entorno.Carpeta, "PREFormTablaAdvGrid.dll")).GetType("PREFormTablaAdvGrid.frmTabla"))
        tabla.idConsulta = CInt(Leer("SELECT idConsulta FROM Consulta WHERE idUsuario = 1 AND NombreForm = '" & nombre & "' AND Predefinida = 1").Rows(0)(0))
        tabla.Name = nombre
        tabla.NombreForm = nombre
        tabla.DtSeguridad = seguridad
        tabla.idUsuario = 1
        tabla.idCfgCampo = idCfgCampo
        tabla.RefrescarGrid()
        tabla.tipoFormulario = "SIMPLE"
        Call New NEGGeneral.General().AbrirVentana(tabla, mdi, 0)
        Entorno.Esperar()
        Return tabla
    End Function

    ' MDI Nuevo (Llamada_GC_DoubleClick_Tabla) o doble clic en la fila del id dado.
    Private Shared Function AbrirFicha(ByVal tabla As Object, Optional ByVal id As Integer = 0) As PREFormFichaSimple.FormFichaSimple
        If id = 0 Then
            tabla.estadoFicha = "PNuevo"
            tabla.GC_DoubleClick(Nothing, Nothing)
        Else
            tabla.GV.FocusedRowHandle = Filas(tabla).IndexOf(id)
            tabla.GC_DoubleClick(tabla.GC, EventArgs.Empty)
        End If
        Entorno.Esperar()
        Return CType(tabla.MdiParent, Form).MdiChildren.OfType(Of PREFormFichaSimple.FormFichaSimple).Single
    End Function

    ' Los ids que lista la tabla (primera columna de su consulta).
    Private Shared Function Filas(ByVal tabla As Object) As List(Of Integer)
        Return CType(tabla.GC.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ' T11/H8: un procedimiento Prot10 nuevo se graba y la tabla lo lista; con doble clic se abre y se modifica.
    <Fact>
    Public Sub Prot10NuevoListadoYModificado()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Prot10_T_General", 222)
            Assert.Contains(1, Filas(tabla))
            Dim f = AbrirFicha(tabla)
            Dim id As Integer = f.idTabla
            Assert.Equal(id.ToString, Campo(f, "text_0").Text)
            Assert.Equal("Ambos", Campo(f, "text_3").Text)
            Campo(f, "text_1").Text = "93.22"
            Campo(f, "text_2").Text = "Entrenamiento de la marcha"
            CType(Campo(f, "text_3"), ComboBox).SelectedValue = 1
            Campo(f, "text_4").Text = "18"
            Pulsar(f, "TBtnAceptar")
            Assert.True(f.IsDisposed)
            Dim fila = Leer("SELECT CodProt10, DesProt10, idTipSexo, EdadMinima, EdadMaxima FROM Prot10 WHERE idProt10 = " & id).Rows(0)
            Assert.Equal({"93.22", "Entrenamiento de la marcha", "1", "18", "0"}, fila.ItemArray.Select(Function(v) v.ToString))
            Assert.Contains(id, Filas(tabla))

            f = AbrirFicha(tabla, id)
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
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "DiagCIE10_T_General", 223)
            Dim f = AbrirFicha(tabla)
            Dim id As Integer = f.idTabla
            CType(Campo(f, "text_1"), CLPTextBox.TextBoxEx).CbEsRequerido = True
            Campo(f, "text_2").Text = "Cefalea"
            Entorno.Mensajes.Clear()
            Pulsar(f, "TBtnAceptar")
            Assert.Contains(Entorno.Mensajes, Function(m) m.Contains("obligatorio"))
            Assert.False(f.IsDisposed)
            Assert.True(IsDBNull(Leer("SELECT DesDiagCIE10 FROM DiagCIE10 WHERE idDiagCIE10 = " & id).Rows(0)(0)))

            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
            Assert.Equal(0, Leer("SELECT * FROM DiagCIE10 WHERE idDiagCIE10 = " & id).Rows.Count)
        End Using
    End Sub

    ' P5: un día inhábil nuevo toma el año de su fecha, se graba y se vuelve a abrir con su fecha.
    <Fact>
    Public Sub DiaInhabilNuevoConSuAño()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "DiasInhabil_T_General", 522)
            Dim f = AbrirFicha(tabla)
            Dim id As Integer = f.idTabla
            CType(Campo(f, "text_1"), DateTimePicker).Value = New Date(2027, 3, 19)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Campo(f, "text_3").Text = "San José"
            Pulsar(f, "TBtnAceptar")
            Dim fila = Leer("SELECT FechaInhabil, Año, Descripcion FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows(0)
            Assert.Equal(New Date(2027, 3, 19), CDate(fila(0)).Date)
            Assert.Equal(2027, CInt(fila(1)))
            Assert.Equal("San José", fila(2))

            f = AbrirFicha(tabla, id)
            Assert.Equal(New Date(2027, 3, 19), CType(Campo(f, "text_1"), DateTimePicker).Value.Date)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Pulsar(f, "TBtnCerrar")
            Assert.Equal(1, Leer("SELECT * FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows.Count)
        End Using
    End Sub
End Class
