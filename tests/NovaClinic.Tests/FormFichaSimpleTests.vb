Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Las fichas simples (023 Prot10, 027 DiagCIE10, 032 DiasInhabil) desde su tabla del menú: el
''' frmTabla genérico que crea MenuMDI (tipo de ficha 0, SIMPLE), su Nuevo (MDI) y su doble clic.
''' </summary>
Public Class FormFichaSimpleTests

    Public Sub New()
        Entorno.Responder()
    End Sub

    ' Un procedimiento Prot10 nuevo se graba y la tabla lo lista; con doble clic se abre y se modifica.
    <Fact>
    Public Sub Prot10NuevoListadoYModificado()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Prot10_T_General", 222, "SIMPLE")
            Assert.Contains(1, Filas(tabla))
            Dim f = AbrirFicha(Of PREFormFichaSimple.FormFichaSimple)(tabla)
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

            f = AbrirFicha(Of PREFormFichaSimple.FormFichaSimple)(tabla, id)
            Assert.Equal("Entrenamiento de la marcha", Campo(f, "text_2").Text)
            Assert.Equal("Hombre", Campo(f, "text_3").Text)
            Campo(f, "text_2").Text = "Reeducación de la marcha"
            Pulsar(f, "TBtnAceptar")
            Assert.Equal("Reeducación de la marcha", Leer("SELECT DesProt10 FROM Prot10 WHERE idProt10 = " & id).Rows(0)(0))
        End Using
    End Sub

    ' Aceptar con un campo obligatorio vacío se rehúsa con el aviso y la ficha sigue abierta;
    ' Cerrar el diagnóstico nuevo sin aceptarlo lo borra.
    <Fact>
    Public Sub DiagCIE10ObligatorioVacioYNuevoCerradoSeBorra()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "DiagCIE10_T_General", 223, "SIMPLE")
            Dim f = AbrirFicha(Of PREFormFichaSimple.FormFichaSimple)(tabla)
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

    ' Un día inhábil nuevo toma el año de su fecha, se graba y se vuelve a abrir con su fecha.
    <Fact>
    Public Sub DiaInhabilNuevoConSuAño()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "DiasInhabil_T_General", 522, "SIMPLE")
            Dim f = AbrirFicha(Of PREFormFichaSimple.FormFichaSimple)(tabla)
            Dim id As Integer = f.idTabla
            CType(Campo(f, "text_1"), DateTimePicker).Value = New Date(2027, 3, 19)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Campo(f, "text_3").Text = "San José"
            Pulsar(f, "TBtnAceptar")
            Dim fila = Leer("SELECT FechaInhabil, Año, Descripcion FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows(0)
            Assert.Equal(New Date(2027, 3, 19), CDate(fila(0)).Date)
            Assert.Equal(2027, CInt(fila(1)))
            Assert.Equal("San José", fila(2))

            f = AbrirFicha(Of PREFormFichaSimple.FormFichaSimple)(tabla, id)
            Assert.Equal(New Date(2027, 3, 19), CType(Campo(f, "text_1"), DateTimePicker).Value.Date)
            Assert.Equal("2027", Campo(f, "text_2").Text)
            Pulsar(f, "TBtnCerrar")
            Assert.Equal(1, Leer("SELECT * FROM DiasInhabil WHERE idDiasInhabil = " & id).Rows.Count)
        End Using
    End Sub
End Class
