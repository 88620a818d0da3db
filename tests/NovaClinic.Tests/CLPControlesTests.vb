Imports Xunit

''' <summary>Las reglas de la caja de texto del programa en que se apoyan las fichas.</summary>
Public Class CLPControlesTests

    Private Class Caja
        Inherits CLPTextBox.TextBoxEx

        ' Lo que hace la caja con una tecla: la filtra o cambia y, si la deja pasar, la escribe.
        Public Sub Teclear(ByVal texto As String)
            For Each c As Char In texto
                Dim e As New KeyPressEventArgs(c)
                OnKeyPress(e)
                If Not e.Handled Then SelectedText = e.KeyChar
            Next
        End Sub

        Public Sub Salir()
            OnLeave(EventArgs.Empty)
        End Sub
    End Class

    Private Shared Function Tecleado(ByVal tipo As CLPTextBox.TipTexto, ByVal texto As String) As String
        Dim c As New Caja With {.CbTipoTexto = tipo, .CbDecSeparator = ","c}
        c.Teclear(texto)
        Return c.Text
    End Function

    <Fact>
    Public Sub CbTipoTextoFiltraYCambiaLoTecleado()
        Assert.Equal("HOLA1", Tecleado(CLPTextBox.TipTexto.Maiscula, "hola1"))
        Assert.Equal("342", Tecleado(CLPTextBox.TipTexto.Entero, "3x-4,2"))
        Assert.Equal("-12,5", Tecleado(CLPTextBox.TipTexto.Numero, "-12.5a,-"))
        ' Alfabetico y Numeros, como los dan los diseñadores a precios, tarjetas, domicilios o descripciones, no filtran;
        ' tampoco Numerico, NumerosEnteros, AlfaNumerico y los suyos, que dan a notas y a valores de estilo.
        Assert.Equal("TJ9988", Tecleado(CLPTextBox.TipTexto.Alfabetico, "TJ9988"))
        Assert.Equal("Calle Mayor 3", Tecleado(CLPTextBox.TipTexto.Numeros, "Calle Mayor 3"))
        Assert.Equal("12345678Z", Tecleado(CLPTextBox.TipTexto.Letras, "12345678Z"))
    End Sub

    <Fact>
    Public Sub OtroTipoAbreLaCajaDeSoloLecturaYElQueTeniaLaCierra()
        ' Como la deja el diseñador: primero el tipo, después ReadOnly.
        Dim c As New Caja With {.CbTipoTexto = CLPTextBox.TipTexto.Ninguno, .ReadOnly = True}
        c.CbTipoTexto = CLPTextBox.TipTexto.Alfanumericos
        Assert.False(c.ReadOnly)
        c.CbTipoTexto = CLPTextBox.TipTexto.Ninguno
        Assert.True(c.ReadOnly)
    End Sub

    <Fact>
    Public Sub CbFormatAlSalir()
        Dim importe As New Caja With {.CbFormat = CLPTextBox.tbFormats.Dinero, .CbDecimals = 2, .CbDecSeparator = ","c, .Text = "12,5"}
        importe.Salir()
        Assert.Equal("12,50", importe.Text)
        Dim hora As New Caja With {.CbFormat = CLPTextBox.tbFormats.Hora, .Text = "9"}
        hora.Salir()
        Assert.Equal("09:00", hora.Text)
        Dim texto As New Caja With {.CbFormat = CLPTextBox.tbFormats.Ninguno, .Text = "9"}
        texto.Salir()
        Assert.Equal("9", texto.Text)
    End Sub

    <Fact>
    Public Sub ValidarRechazaUnaCajaObligatoriaVacia()
        Entorno.Responder()
        Entorno.Mensajes.Clear()
        Dim c As New Caja With {.CbEsRequerido = True, .Name = "txtNombre"}
        Assert.True(c.validar())
        Assert.Contains(Entorno.Mensajes, Function(m) m.Contains("obligatorio"))
        c.Text = "Ana"
        Assert.False(c.validar())
    End Sub
End Class
